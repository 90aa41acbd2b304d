Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Me.TA_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back8.Location = New System.Drawing.Point(35, 230)
        Me.TA_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back8.Name = "TA_Back8"
        Me.TA_Back8.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back8.TabIndex = 2215
        Me.TA_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back7
        '
        Me.TA_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back7.Location = New System.Drawing.Point(35, 204)
        Me.TA_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back7.Name = "TA_Back7"
        Me.TA_Back7.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back7.TabIndex = 2214
        Me.TA_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back6
        '
        Me.TA_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back6.Location = New System.Drawing.Point(35, 178)
        Me.TA_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back6.Name = "TA_Back6"
        Me.TA_Back6.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back6.TabIndex = 2213
        Me.TA_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back5
        '
        Me.TA_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back5.Location = New System.Drawing.Point(35, 152)
        Me.TA_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back5.Name = "TA_Back5"
        Me.TA_Back5.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back5.TabIndex = 2212
        Me.TA_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back4
        '
        Me.TA_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back4.Location = New System.Drawing.Point(35, 126)
        Me.TA_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back4.Name = "TA_Back4"
        Me.TA_Back4.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back4.TabIndex = 2211
        Me.TA_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back3
        '
        Me.TA_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back3.Location = New System.Drawing.Point(35, 100)
        Me.TA_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back3.Name = "TA_Back3"
        Me.TA_Back3.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back3.TabIndex = 2210
        Me.TA_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back2
        '
        Me.TA_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back2.Location = New System.Drawing.Point(35, 74)
        Me.TA_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back2.Name = "TA_Back2"
        Me.TA_Back2.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back2.TabIndex = 2209
        Me.TA_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back1
        '
        Me.TA_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back1.Location = New System.Drawing.Point(35, 48)
        Me.TA_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back1.Name = "TA_Back1"
        Me.TA_Back1.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back1.TabIndex = 2208
        Me.TA_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Highlight
        '
        Me.TA_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Highlight.Location = New System.Drawing.Point(32, 45)
        Me.TA_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Highlight.Name = "TA_Highlight"
        Me.TA_Highlight.Size = New System.Drawing.Size(537, 26)
        Me.TA_Highlight.TabIndex = 1221
        Me.TA_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_FM
        '
        Me.FRM_FM.BackColor = System.Drawing.Color.Black
        Me.FRM_FM.Controls.Add(Me.FM_SRT_Age)
        Me.FRM_FM.Controls.Add(Me.FM_Age9)
        Me.FRM_FM.Controls.Add(Me.FM_Age8)
        Me.FRM_FM.Controls.Add(Me.FM_Age7)
        Me.FRM_FM.Controls.Add(Me.FM_Age6)
        Me.FRM_FM.Controls.Add(Me.FM_Age5)
        Me.FRM_FM.Controls.Add(Me.FM_Age4)
        Me.FRM_FM.Controls.Add(Me.FM_Age3)
        Me.FRM_FM.Controls.Add(Me.FM_Age2)
        Me.FRM_FM.Controls.Add(Me.FM_Age1)
        Me.FRM_FM.Controls.Add(Me.BTN_FM_Shopping)
        Me.FRM_FM.Controls.Add(Me.FM_SRT_Distance)
        Me.FRM_FM.Controls.Add(Me.FM_SRT_Price)
        Me.FRM_FM.Controls.Add(Me.Label27)
        Me.FRM_FM.Controls.Add(Me.FM_SRT_Stock)
        Me.FRM_FM.Controls.Add(Me.FM_SRT_Name)
        Me.FRM_FM.Controls.Add(Me.FM_Stock9)
        Me.FRM_FM.Controls.Add(Me.FM_Stock8)
        Me.FRM_FM.Controls.Add(Me.FM_Stock7)
        Me.FRM_FM.Controls.Add(Me.FM_Stock6)
        Me.FRM_FM.Controls.Add(Me.FM_Stock5)
        Me.FRM_FM.Controls.Add(Me.FM_Stock4)
        Me.FRM_FM.Controls.Add(Me.FM_Stock3)
        Me.FRM_FM.Controls.Add(Me.FM_Stock2)
        Me.FRM_FM.Controls.Add(Me.FM_Stock1)
        Me.FRM_FM.Controls.Add(Me.FM_Distance9)
        Me.FRM_FM.Controls.Add(Me.FM_Price9)
        Me.FRM_FM.Controls.Add(Me.FM_Distance8)
        Me.FRM_FM.Controls.Add(Me.FM_Price8)
        Me.FRM_FM.Controls.Add(Me.FM_Distance7)
        Me.FRM_FM.Controls.Add(Me.FM_Price7)
        Me.FRM_FM.Controls.Add(Me.FM_Distance6)
        Me.FRM_FM.Controls.Add(Me.FM_Price6)
        Me.FRM_FM.Controls.Add(Me.FM_Distance5)
        Me.FRM_FM.Controls.Add(Me.FM_Price5)
        Me.FRM_FM.Controls.Add(Me.FM_Distance4)
        Me.FRM_FM.Controls.Add(Me.FM_Price4)
        Me.FRM_FM.Controls.Add(Me.FM_Distance3)
        Me.FRM_FM.Controls.Add(Me.FM_Price3)
        Me.FRM_FM.Controls.Add(Me.FM_Distance2)
        Me.FRM_FM.Controls.Add(Me.FM_Price2)
        Me.FRM_FM.Controls.Add(Me.FM_Distance1)
        Me.FRM_FM.Controls.Add(Me.FM_Price1)
        Me.FRM_FM.Controls.Add(Me.FM_ScrollBar)
        Me.FRM_FM.Controls.Add(Me.FM_Name9)
        Me.FRM_FM.Controls.Add(Me.FM_Name8)
        Me.FRM_FM.Controls.Add(Me.FM_Name7)
        Me.FRM_FM.Controls.Add(Me.FM_Name6)
        Me.FRM_FM.Controls.Add(Me.FM_Name5)
        Me.FRM_FM.Controls.Add(Me.FM_Name4)
        Me.FRM_FM.Controls.Add(Me.FM_Name3)
        Me.FRM_FM.Controls.Add(Me.FM_Name2)
        Me.FRM_FM.Controls.Add(Me.FM_Name1)
        Me.FRM_FM.Controls.Add(Me.FM_Back9)
        Me.FRM_FM.Controls.Add(Me.FM_Back8)
        Me.FRM_FM.Controls.Add(Me.FM_Back7)
        Me.FRM_FM.Controls.Add(Me.FM_Back6)
        Me.FRM_FM.Controls.Add(Me.FM_Back5)
        Me.FRM_FM.Controls.Add(Me.FM_Back4)
        Me.FRM_FM.Controls.Add(Me.FM_Back3)
        Me.FRM_FM.Controls.Add(Me.FM_Back2)
        Me.FRM_FM.Controls.Add(Me.FM_Back1)
        Me.FRM_FM.Controls.Add(Me.FM_Highlight)
        Me.FRM_FM.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_FM.ForeColor = System.Drawing.Color.White
        Me.FRM_FM.Location = New System.Drawing.Point(639, 495)
        Me.FRM_FM.Name = "FRM_FM"
        Me.FRM_FM.Size = New System.Drawing.Size(595, 285)
        Me.FRM_FM.TabIndex = 2212
        Me.FRM_FM.TabStop = False
        '
        'FM_SRT_Age
        '
        Me.FM_SRT_Age.AutoEllipsis = True
        Me.FM_SRT_Age.BackColor = System.Drawing.Color.Black
        Me.FM_SRT_Age.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_SRT_Age.ForeColor = System.Drawing.Color.White
        Me.FM_SRT_Age.Location = New System.Drawing.Point(233, 18)
        Me.FM_SRT_Age.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_SRT_Age.Name = "FM_SRT_Age"
        Me.FM_SRT_Age.Size = New System.Drawing.Size(70, 20)
        Me.FM_SRT_Age.TabIndex = 2228
        Me.FM_SRT_Age.Text = "AGE"
        Me.FM_SRT_Age.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age9
        '
        Me.FM_Age9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age9.Location = New System.Drawing.Point(238, 256)
        Me.FM_Age9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age9.Name = "FM_Age9"
        Me.FM_Age9.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age9.TabIndex = 2227
        Me.FM_Age9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age8
        '
        Me.FM_Age8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age8.Location = New System.Drawing.Point(238, 230)
        Me.FM_Age8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age8.Name = "FM_Age8"
        Me.FM_Age8.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age8.TabIndex = 2226
        Me.FM_Age8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age7
        '
        Me.FM_Age7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age7.Location = New System.Drawing.Point(238, 204)
        Me.FM_Age7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age7.Name = "FM_Age7"
        Me.FM_Age7.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age7.TabIndex = 2225
        Me.FM_Age7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age6
        '
        Me.FM_Age6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age6.Location = New System.Drawing.Point(238, 178)
        Me.FM_Age6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age6.Name = "FM_Age6"
        Me.FM_Age6.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age6.TabIndex = 2224
        Me.FM_Age6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age5
        '
        Me.FM_Age5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age5.Location = New System.Drawing.Point(238, 152)
        Me.FM_Age5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age5.Name = "FM_Age5"
        Me.FM_Age5.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age5.TabIndex = 2223
        Me.FM_Age5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age4
        '
        Me.FM_Age4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age4.Location = New System.Drawing.Point(238, 126)
        Me.FM_Age4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age4.Name = "FM_Age4"
        Me.FM_Age4.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age4.TabIndex = 2222
        Me.FM_Age4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age3
        '
        Me.FM_Age3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age3.Location = New System.Drawing.Point(238, 100)
        Me.FM_Age3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age3.Name = "FM_Age3"
        Me.FM_Age3.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age3.TabIndex = 2221
        Me.FM_Age3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age2
        '
        Me.FM_Age2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age2.Location = New System.Drawing.Point(238, 74)
        Me.FM_Age2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age2.Name = "FM_Age2"
        Me.FM_Age2.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age2.TabIndex = 2220
        Me.FM_Age2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Age1
        '
        Me.FM_Age1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Age1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Age1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Age1.Location = New System.Drawing.Point(238, 48)
        Me.FM_Age1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Age1.Name = "FM_Age1"
        Me.FM_Age1.Size = New System.Drawing.Size(60, 20)
        Me.FM_Age1.TabIndex = 2219
        Me.FM_Age1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_FM_Shopping
        '
        Me.BTN_FM_Shopping.Image = My.Resources.Resources.shopping_off
        Me.BTN_FM_Shopping.Location = New System.Drawing.Point(568, 16)
        Me.BTN_FM_Shopping.Name = "BTN_FM_Shopping"
        Me.BTN_FM_Shopping.Size = New System.Drawing.Size(20, 20)
        Me.BTN_FM_Shopping.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_FM_Shopping.TabIndex = 2218
        Me.BTN_FM_Shopping.TabStop = False
        '
        'FM_SRT_Distance
        '
        Me.FM_SRT_Distance.AutoEllipsis = True
        Me.FM_SRT_Distance.BackColor = System.Drawing.Color.Black
        Me.FM_SRT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_SRT_Distance.ForeColor = System.Drawing.Color.White
        Me.FM_SRT_Distance.Location = New System.Drawing.Point(496, 18)
        Me.FM_SRT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_SRT_Distance.Name = "FM_SRT_Distance"
        Me.FM_SRT_Distance.Size = New System.Drawing.Size(70, 20)
        Me.FM_SRT_Distance.TabIndex = 2207
        Me.FM_SRT_Distance.Text = "DISTANCE"
        Me.FM_SRT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_SRT_Price
        '
        Me.FM_SRT_Price.AutoEllipsis = True
        Me.FM_SRT_Price.BackColor = System.Drawing.Color.Black
        Me.FM_SRT_Price.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_SRT_Price.ForeColor = System.Drawing.Color.White
        Me.FM_SRT_Price.Location = New System.Drawing.Point(400, 18)
        Me.FM_SRT_Price.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_SRT_Price.Name = "FM_SRT_Price"
        Me.FM_SRT_Price.Size = New System.Drawing.Size(90, 20)
        Me.FM_SRT_Price.TabIndex = 2206
        Me.FM_SRT_Price.Text = "PRICE"
        Me.FM_SRT_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(7, 38)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(559, 1)
        Me.Label27.TabIndex = 2195
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_SRT_Stock
        '
        Me.FM_SRT_Stock.AutoEllipsis = True
        Me.FM_SRT_Stock.BackColor = System.Drawing.Color.Black
        Me.FM_SRT_Stock.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_SRT_Stock.ForeColor = System.Drawing.Color.White
        Me.FM_SRT_Stock.Location = New System.Drawing.Point(304, 18)
        Me.FM_SRT_Stock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_SRT_Stock.Name = "FM_SRT_Stock"
        Me.FM_SRT_Stock.Size = New System.Drawing.Size(90, 20)
        Me.FM_SRT_Stock.TabIndex = 2193
        Me.FM_SRT_Stock.Text = "STOCK"
        Me.FM_SRT_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_SRT_Name
        '
        Me.FM_SRT_Name.AutoEllipsis = True
        Me.FM_SRT_Name.BackColor = System.Drawing.Color.Black
        Me.FM_SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_SRT_Name.ForeColor = System.Drawing.Color.White
        Me.FM_SRT_Name.Location = New System.Drawing.Point(7, 18)
        Me.FM_SRT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_SRT_Name.Name = "FM_SRT_Name"
        Me.FM_SRT_Name.Size = New System.Drawing.Size(225, 20)
        Me.FM_SRT_Name.TabIndex = 2192
        Me.FM_SRT_Name.Text = "MARKET"
        Me.FM_SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FM_Stock9
        '
        Me.FM_Stock9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock9.Location = New System.Drawing.Point(304, 256)
        Me.FM_Stock9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock9.Name = "FM_Stock9"
        Me.FM_Stock9.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock9.TabIndex = 1232
        Me.FM_Stock9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Stock8
        '
        Me.FM_Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock8.Location = New System.Drawing.Point(304, 230)
        Me.FM_Stock8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock8.Name = "FM_Stock8"
        Me.FM_Stock8.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock8.TabIndex = 1231
        Me.FM_Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Stock7
        '
        Me.FM_Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock7.Location = New System.Drawing.Point(304, 204)
        Me.FM_Stock7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock7.Name = "FM_Stock7"
        Me.FM_Stock7.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock7.TabIndex = 1230
        Me.FM_Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Stock6
        '
        Me.FM_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock6.Location = New System.Drawing.Point(304, 178)
        Me.FM_Stock6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock6.Name = "FM_Stock6"
        Me.FM_Stock6.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock6.TabIndex = 1228
        Me.FM_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Stock5
        '
        Me.FM_Stock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock5.Location = New System.Drawing.Point(304, 152)
        Me.FM_Stock5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock5.Name = "FM_Stock5"
        Me.FM_Stock5.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock5.TabIndex = 1227
        Me.FM_Stock5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Stock4
        '
        Me.FM_Stock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock4.Location = New System.Drawing.Point(304, 126)
        Me.FM_Stock4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock4.Name = "FM_Stock4"
        Me.FM_Stock4.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock4.TabIndex = 1226
        Me.FM_Stock4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Stock3
        '
        Me.FM_Stock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock3.Location = New System.Drawing.Point(304, 100)
        Me.FM_Stock3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock3.Name = "FM_Stock3"
        Me.FM_Stock3.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock3.TabIndex = 1225
        Me.FM_Stock3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Stock2
        '
        Me.FM_Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock2.Location = New System.Drawing.Point(304, 74)
        Me.FM_Stock2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock2.Name = "FM_Stock2"
        Me.FM_Stock2.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock2.TabIndex = 1224
        Me.FM_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Stock1
        '
        Me.FM_Stock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Stock1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Stock1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Stock1.Location = New System.Drawing.Point(304, 48)
        Me.FM_Stock1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Stock1.Name = "FM_Stock1"
        Me.FM_Stock1.Size = New System.Drawing.Size(90, 20)
        Me.FM_Stock1.TabIndex = 1223
        Me.FM_Stock1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance9
        '
        Me.FM_Distance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance9.Location = New System.Drawing.Point(496, 256)
        Me.FM_Distance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance9.Name = "FM_Distance9"
        Me.FM_Distance9.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance9.TabIndex = 712
        Me.FM_Distance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price9
        '
        Me.FM_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price9.Location = New System.Drawing.Point(400, 256)
        Me.FM_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price9.Name = "FM_Price9"
        Me.FM_Price9.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price9.TabIndex = 711
        Me.FM_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance8
        '
        Me.FM_Distance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance8.Location = New System.Drawing.Point(496, 230)
        Me.FM_Distance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance8.Name = "FM_Distance8"
        Me.FM_Distance8.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance8.TabIndex = 709
        Me.FM_Distance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price8
        '
        Me.FM_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price8.Location = New System.Drawing.Point(400, 230)
        Me.FM_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price8.Name = "FM_Price8"
        Me.FM_Price8.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price8.TabIndex = 708
        Me.FM_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance7
        '
        Me.FM_Distance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance7.Location = New System.Drawing.Point(496, 204)
        Me.FM_Distance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance7.Name = "FM_Distance7"
        Me.FM_Distance7.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance7.TabIndex = 706
        Me.FM_Distance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price7
        '
        Me.FM_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price7.Location = New System.Drawing.Point(400, 204)
        Me.FM_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price7.Name = "FM_Price7"
        Me.FM_Price7.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price7.TabIndex = 705
        Me.FM_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance6
        '
        Me.FM_Distance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance6.Location = New System.Drawing.Point(496, 178)
        Me.FM_Distance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance6.Name = "FM_Distance6"
        Me.FM_Distance6.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance6.TabIndex = 700
        Me.FM_Distance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price6
        '
        Me.FM_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price6.Location = New System.Drawing.Point(400, 178)
        Me.FM_Price6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price6.Name = "FM_Price6"
        Me.FM_Price6.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price6.TabIndex = 699
        Me.FM_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance5
        '
        Me.FM_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance5.Location = New System.Drawing.Point(496, 152)
        Me.FM_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance5.Name = "FM_Distance5"
        Me.FM_Distance5.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance5.TabIndex = 697
        Me.FM_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price5
        '
        Me.FM_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price5.Location = New System.Drawing.Point(400, 152)
        Me.FM_Price5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price5.Name = "FM_Price5"
        Me.FM_Price5.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price5.TabIndex = 696
        Me.FM_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance4
        '
        Me.FM_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance4.Location = New System.Drawing.Point(496, 126)
        Me.FM_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance4.Name = "FM_Distance4"
        Me.FM_Distance4.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance4.TabIndex = 694
        Me.FM_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price4
        '
        Me.FM_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price4.Location = New System.Drawing.Point(400, 126)
        Me.FM_Price4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price4.Name = "FM_Price4"
        Me.FM_Price4.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price4.TabIndex = 693
        Me.FM_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance3
        '
        Me.FM_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance3.Location = New System.Drawing.Point(496, 100)
        Me.FM_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance3.Name = "FM_Distance3"
        Me.FM_Distance3.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance3.TabIndex = 691
        Me.FM_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price3
        '
        Me.FM_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price3.Location = New System.Drawing.Point(400, 100)
        Me.FM_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price3.Name = "FM_Price3"
        Me.FM_Price3.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price3.TabIndex = 690
        Me.FM_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance2
        '
        Me.FM_Distance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance2.Location = New System.Drawing.Point(496, 74)
        Me.FM_Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance2.Name = "FM_Distance2"
        Me.FM_Distance2.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance2.TabIndex = 688
        Me.FM_Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price2
        '
        Me.FM_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price2.Location = New System.Drawing.Point(400, 74)
        Me.FM_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price2.Name = "FM_Price2"
        Me.FM_Price2.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price2.TabIndex = 687
        Me.FM_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Distance1
        '
        Me.FM_Distance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Distance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Distance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Distance1.Location = New System.Drawing.Point(496, 48)
        Me.FM_Distance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Distance1.Name = "FM_Distance1"
        Me.FM_Distance1.Size = New System.Drawing.Size(70, 20)
        Me.FM_Distance1.TabIndex = 685
        Me.FM_Distance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_Price1
        '
        Me.FM_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Price1.Location = New System.Drawing.Point(400, 48)
        Me.FM_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Price1.Name = "FM_Price1"
        Me.FM_Price1.Size = New System.Drawing.Size(90, 20)
        Me.FM_Price1.TabIndex = 684
        Me.FM_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FM_ScrollBar
        '
        Me.FM_ScrollBar.LargeChange = 1
        Me.FM_ScrollBar.Location = New System.Drawing.Point(573, 48)
        Me.FM_ScrollBar.Name = "FM_ScrollBar"
        Me.FM_ScrollBar.Size = New System.Drawing.Size(15, 228)
        Me.FM_ScrollBar.TabIndex = 681
        '
        'FM_Name9
        '
        Me.FM_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name9.Location = New System.Drawing.Point(7, 256)
        Me.FM_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name9.Name = "FM_Name9"
        Me.FM_Name9.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name9.TabIndex = 710
        Me.FM_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Name8
        '
        Me.FM_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name8.Location = New System.Drawing.Point(7, 230)
        Me.FM_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name8.Name = "FM_Name8"
        Me.FM_Name8.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name8.TabIndex = 707
        Me.FM_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Name7
        '
        Me.FM_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name7.Location = New System.Drawing.Point(7, 204)
        Me.FM_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name7.Name = "FM_Name7"
        Me.FM_Name7.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name7.TabIndex = 704
        Me.FM_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Name6
        '
        Me.FM_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name6.Location = New System.Drawing.Point(7, 178)
        Me.FM_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name6.Name = "FM_Name6"
        Me.FM_Name6.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name6.TabIndex = 698
        Me.FM_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Name5
        '
        Me.FM_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name5.Location = New System.Drawing.Point(7, 152)
        Me.FM_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name5.Name = "FM_Name5"
        Me.FM_Name5.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name5.TabIndex = 695
        Me.FM_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Name4
        '
        Me.FM_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name4.Location = New System.Drawing.Point(7, 126)
        Me.FM_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name4.Name = "FM_Name4"
        Me.FM_Name4.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name4.TabIndex = 692
        Me.FM_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Name3
        '
        Me.FM_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name3.Location = New System.Drawing.Point(7, 100)
        Me.FM_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name3.Name = "FM_Name3"
        Me.FM_Name3.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name3.TabIndex = 689
        Me.FM_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Name2
        '
        Me.FM_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name2.Location = New System.Drawing.Point(7, 74)
        Me.FM_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name2.Name = "FM_Name2"
        Me.FM_Name2.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name2.TabIndex = 686
        Me.FM_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Name1
        '
        Me.FM_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Name1.Location = New System.Drawing.Point(7, 48)
        Me.FM_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Name1.Name = "FM_Name1"
        Me.FM_Name1.Size = New System.Drawing.Size(225, 20)
        Me.FM_Name1.TabIndex = 681
        Me.FM_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back9
        '
        Me.FM_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back9.Location = New System.Drawing.Point(7, 256)
        Me.FM_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back9.Name = "FM_Back9"
        Me.FM_Back9.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back9.TabIndex = 2216
        Me.FM_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back8
        '
        Me.FM_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back8.Location = New System.Drawing.Point(7, 230)
        Me.FM_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back8.Name = "FM_Back8"
        Me.FM_Back8.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back8.TabIndex = 2215
        Me.FM_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back7
        '
        Me.FM_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back7.Location = New System.Drawing.Point(7, 204)
        Me.FM_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back7.Name = "FM_Back7"
        Me.FM_Back7.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back7.TabIndex = 2214
        Me.FM_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back6
        '
        Me.FM_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back6.Location = New System.Drawing.Point(7, 178)
        Me.FM_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back6.Name = "FM_Back6"
        Me.FM_Back6.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back6.TabIndex = 2213
        Me.FM_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back5
        '
        Me.FM_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back5.Location = New System.Drawing.Point(7, 152)
        Me.FM_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back5.Name = "FM_Back5"
        Me.FM_Back5.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back5.TabIndex = 2212
        Me.FM_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back4
        '
        Me.FM_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back4.Location = New System.Drawing.Point(7, 126)
        Me.FM_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back4.Name = "FM_Back4"
        Me.FM_Back4.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back4.TabIndex = 2211
        Me.FM_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back3
        '
        Me.FM_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back3.Location = New System.Drawing.Point(7, 100)
        Me.FM_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back3.Name = "FM_Back3"
        Me.FM_Back3.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back3.TabIndex = 2210
        Me.FM_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back2
        '
        Me.FM_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back2.Location = New System.Drawing.Point(7, 74)
        Me.FM_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back2.Name = "FM_Back2"
        Me.FM_Back2.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back2.TabIndex = 2209
        Me.FM_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Back1
        '
        Me.FM_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FM_Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Back1.Location = New System.Drawing.Point(7, 48)
        Me.FM_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Back1.Name = "FM_Back1"
        Me.FM_Back1.Size = New System.Drawing.Size(559, 20)
        Me.FM_Back1.TabIndex = 2208
        Me.FM_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FM_Highlight
        '
        Me.FM_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FM_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FM_Highlight.Location = New System.Drawing.Point(4, 45)
        Me.FM_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FM_Highlight.Name = "FM_Highlight"
        Me.FM_Highlight.Size = New System.Drawing.Size(565, 26)
        Me.FM_Highlight.TabIndex = 1221
        Me.FM_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_Data
        '
        Me.LB_Data.BackColor = System.Drawing.Color.Black
        Me.LB_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Data.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Data.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_Data.FormattingEnabled = True
        Me.LB_Data.ItemHeight = 20
        Me.LB_Data.Location = New System.Drawing.Point(639, 502)
        Me.LB_Data.Name = "LB_Data"
        Me.LB_Data.Size = New System.Drawing.Size(595, 282)
        Me.LB_Data.Sorted = True
        Me.LB_Data.TabIndex = 2213
        '
        'BTN_SelectItem
        '
        Me.BTN_SelectItem.AutoEllipsis = True
        Me.BTN_SelectItem.BackColor = System.Drawing.Color.Black
        Me.BTN_SelectItem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SelectItem.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SelectItem.ForeColor = System.Drawing.Color.White
        Me.BTN_SelectItem.Location = New System.Drawing.Point(639, 476)
        Me.BTN_SelectItem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SelectItem.Name = "BTN_SelectItem"
        Me.BTN_SelectItem.Size = New System.Drawing.Size(595, 25)
        Me.BTN_SelectItem.TabIndex = 2218
        Me.BTN_SelectItem.Text = "SELECT ITEM"
        Me.BTN_SelectItem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TXT_Advisor_Direction
        '
        Me.TXT_Advisor_Direction.BackColor = System.Drawing.Color.Black
        Me.TXT_Advisor_Direction.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Advisor_Direction.ForeColor = System.Drawing.Color.White
        Me.TXT_Advisor_Direction.Location = New System.Drawing.Point(939, 34)
        Me.TXT_Advisor_Direction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Advisor_Direction.Name = "TXT_Advisor_Direction"
        Me.TXT_Advisor_Direction.Size = New System.Drawing.Size(295, 29)
        Me.TXT_Advisor_Direction.TabIndex = 2219
        Me.TXT_Advisor_Direction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_FindCommodity
        '
        Me.BTN_FindCommodity.BackColor = System.Drawing.Color.Black
        Me.BTN_FindCommodity.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_FindCommodity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_FindCommodity.Location = New System.Drawing.Point(937, 395)
        Me.BTN_FindCommodity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_FindCommodity.Name = "BTN_FindCommodity"
        Me.BTN_FindCommodity.Size = New System.Drawing.Size(297, 29)
        Me.BTN_FindCommodity.TabIndex = 2226
        Me.BTN_FindCommodity.Text = "FIND COMMODITY"
        Me.BTN_FindCommodity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FRM_FC
        '
        Me.FRM_FC.BackColor = System.Drawing.Color.Black
        Me.FRM_FC.Controls.Add(Me.FC_Name9)
        Me.FRM_FC.Controls.Add(Me.FC_Name8)
        Me.FRM_FC.Controls.Add(Me.FC_Name7)
        Me.FRM_FC.Controls.Add(Me.FC_Name6)
        Me.FRM_FC.Controls.Add(Me.FC_Name5)
        Me.FRM_FC.Controls.Add(Me.FC_Name4)
        Me.FRM_FC.Controls.Add(Me.FC_Name3)
        Me.FRM_FC.Controls.Add(Me.FC_Name2)
        Me.FRM_FC.Controls.Add(Me.FC_Age10)
        Me.FRM_FC.Controls.Add(Me.FC_Stock10)
        Me.FRM_FC.Controls.Add(Me.FC_Distance10)
        Me.FRM_FC.Controls.Add(Me.FC_Price10)
        Me.FRM_FC.Controls.Add(Me.FC_Name10)
        Me.FRM_FC.Controls.Add(Me.FC_SRT_Age)
        Me.FRM_FC.Controls.Add(Me.FC_Age9)
        Me.FRM_FC.Controls.Add(Me.FC_Age8)
        Me.FRM_FC.Controls.Add(Me.FC_Age7)
        Me.FRM_FC.Controls.Add(Me.FC_Age6)
        Me.FRM_FC.Controls.Add(Me.FC_Age5)
        Me.FRM_FC.Controls.Add(Me.FC_Age4)
        Me.FRM_FC.Controls.Add(Me.FC_Age3)
        Me.FRM_FC.Controls.Add(Me.FC_Age2)
        Me.FRM_FC.Controls.Add(Me.FC_Age1)
        Me.FRM_FC.Controls.Add(Me.FC_SRT_Distance)
        Me.FRM_FC.Controls.Add(Me.FC_SRT_Price)
        Me.FRM_FC.Controls.Add(Me.Label59)
        Me.FRM_FC.Controls.Add(Me.FC_SRT_Stock)
        Me.FRM_FC.Controls.Add(Me.FC_SRT_Name)
        Me.FRM_FC.Controls.Add(Me.FC_Stock9)
        Me.FRM_FC.Controls.Add(Me.FC_Stock8)
        Me.FRM_FC.Controls.Add(Me.FC_Stock7)
        Me.FRM_FC.Controls.Add(Me.FC_Stock6)
        Me.FRM_FC.Controls.Add(Me.FC_Stock5)
        Me.FRM_FC.Controls.Add(Me.FC_Stock4)
        Me.FRM_FC.Controls.Add(Me.FC_Stock3)
        Me.FRM_FC.Controls.Add(Me.FC_Stock2)
        Me.FRM_FC.Controls.Add(Me.FC_Stock1)
    End Sub

End Class
