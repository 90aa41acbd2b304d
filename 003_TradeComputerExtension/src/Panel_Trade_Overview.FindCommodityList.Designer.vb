Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.FRM_FC.Controls.Add(Me.FC_Distance9)
        Me.FRM_FC.Controls.Add(Me.FC_Price9)
        Me.FRM_FC.Controls.Add(Me.FC_Distance8)
        Me.FRM_FC.Controls.Add(Me.FC_Price8)
        Me.FRM_FC.Controls.Add(Me.FC_Distance7)
        Me.FRM_FC.Controls.Add(Me.FC_Price7)
        Me.FRM_FC.Controls.Add(Me.FC_Distance6)
        Me.FRM_FC.Controls.Add(Me.FC_Price6)
        Me.FRM_FC.Controls.Add(Me.FC_Distance5)
        Me.FRM_FC.Controls.Add(Me.FC_Price5)
        Me.FRM_FC.Controls.Add(Me.FC_Distance4)
        Me.FRM_FC.Controls.Add(Me.FC_Price4)
        Me.FRM_FC.Controls.Add(Me.FC_Distance3)
        Me.FRM_FC.Controls.Add(Me.FC_Price3)
        Me.FRM_FC.Controls.Add(Me.FC_Distance2)
        Me.FRM_FC.Controls.Add(Me.FC_Price2)
        Me.FRM_FC.Controls.Add(Me.FC_Distance1)
        Me.FRM_FC.Controls.Add(Me.FC_Price1)
        Me.FRM_FC.Controls.Add(Me.FC_ScrollBar)
        Me.FRM_FC.Controls.Add(Me.FC_Name1)
        Me.FRM_FC.Controls.Add(Me.FC_Back9)
        Me.FRM_FC.Controls.Add(Me.FC_Back8)
        Me.FRM_FC.Controls.Add(Me.FC_Back7)
        Me.FRM_FC.Controls.Add(Me.FC_Back6)
        Me.FRM_FC.Controls.Add(Me.FC_Back5)
        Me.FRM_FC.Controls.Add(Me.FC_Back4)
        Me.FRM_FC.Controls.Add(Me.FC_Back3)
        Me.FRM_FC.Controls.Add(Me.FC_Back2)
        Me.FRM_FC.Controls.Add(Me.FC_Back1)
        Me.FRM_FC.Controls.Add(Me.FC_Back10)
        Me.FRM_FC.Controls.Add(Me.FC_Highlight)
        Me.FRM_FC.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_FC.ForeColor = System.Drawing.Color.White
        Me.FRM_FC.Location = New System.Drawing.Point(639, 467)
        Me.FRM_FC.Name = "FRM_FC"
        Me.FRM_FC.Size = New System.Drawing.Size(595, 313)
        Me.FRM_FC.TabIndex = 2227
        Me.FRM_FC.TabStop = False
        Me.FRM_FC.Visible = False
        '
        'FC_Name9
        '
        Me.FC_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name9.Location = New System.Drawing.Point(7, 256)
        Me.FC_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name9.Name = "FC_Name9"
        Me.FC_Name9.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name9.TabIndex = 710
        Me.FC_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Name8
        '
        Me.FC_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name8.Location = New System.Drawing.Point(7, 230)
        Me.FC_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name8.Name = "FC_Name8"
        Me.FC_Name8.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name8.TabIndex = 707
        Me.FC_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Name7
        '
        Me.FC_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name7.Location = New System.Drawing.Point(7, 204)
        Me.FC_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name7.Name = "FC_Name7"
        Me.FC_Name7.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name7.TabIndex = 704
        Me.FC_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Name6
        '
        Me.FC_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name6.Location = New System.Drawing.Point(7, 178)
        Me.FC_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name6.Name = "FC_Name6"
        Me.FC_Name6.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name6.TabIndex = 698
        Me.FC_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Name5
        '
        Me.FC_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name5.Location = New System.Drawing.Point(7, 152)
        Me.FC_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name5.Name = "FC_Name5"
        Me.FC_Name5.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name5.TabIndex = 695
        Me.FC_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Name4
        '
        Me.FC_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name4.Location = New System.Drawing.Point(7, 126)
        Me.FC_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name4.Name = "FC_Name4"
        Me.FC_Name4.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name4.TabIndex = 692
        Me.FC_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Name3
        '
        Me.FC_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name3.Location = New System.Drawing.Point(7, 100)
        Me.FC_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name3.Name = "FC_Name3"
        Me.FC_Name3.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name3.TabIndex = 689
        Me.FC_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Name2
        '
        Me.FC_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name2.Location = New System.Drawing.Point(7, 74)
        Me.FC_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name2.Name = "FC_Name2"
        Me.FC_Name2.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name2.TabIndex = 686
        Me.FC_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Age10
        '
        Me.FC_Age10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age10.Location = New System.Drawing.Point(237, 282)
        Me.FC_Age10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age10.Name = "FC_Age10"
        Me.FC_Age10.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age10.TabIndex = 2234
        Me.FC_Age10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Stock10
        '
        Me.FC_Stock10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock10.Location = New System.Drawing.Point(303, 282)
        Me.FC_Stock10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock10.Name = "FC_Stock10"
        Me.FC_Stock10.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock10.TabIndex = 2232
        Me.FC_Stock10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance10
        '
        Me.FC_Distance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance10.Location = New System.Drawing.Point(495, 282)
        Me.FC_Distance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance10.Name = "FC_Distance10"
        Me.FC_Distance10.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance10.TabIndex = 2231
        Me.FC_Distance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price10
        '
        Me.FC_Price10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price10.Location = New System.Drawing.Point(399, 282)
        Me.FC_Price10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price10.Name = "FC_Price10"
        Me.FC_Price10.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price10.TabIndex = 2230
        Me.FC_Price10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Name10
        '
        Me.FC_Name10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name10.Location = New System.Drawing.Point(6, 282)
        Me.FC_Name10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name10.Name = "FC_Name10"
        Me.FC_Name10.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name10.TabIndex = 2229
        Me.FC_Name10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_SRT_Age
        '
        Me.FC_SRT_Age.AutoEllipsis = True
        Me.FC_SRT_Age.BackColor = System.Drawing.Color.Black
        Me.FC_SRT_Age.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_SRT_Age.ForeColor = System.Drawing.Color.White
        Me.FC_SRT_Age.Location = New System.Drawing.Point(233, 18)
        Me.FC_SRT_Age.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_SRT_Age.Name = "FC_SRT_Age"
        Me.FC_SRT_Age.Size = New System.Drawing.Size(70, 20)
        Me.FC_SRT_Age.TabIndex = 2228
        Me.FC_SRT_Age.Text = "DATA AGE"
        Me.FC_SRT_Age.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age9
        '
        Me.FC_Age9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age9.Location = New System.Drawing.Point(238, 256)
        Me.FC_Age9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age9.Name = "FC_Age9"
        Me.FC_Age9.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age9.TabIndex = 2227
        Me.FC_Age9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age8
        '
        Me.FC_Age8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age8.Location = New System.Drawing.Point(238, 230)
        Me.FC_Age8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age8.Name = "FC_Age8"
        Me.FC_Age8.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age8.TabIndex = 2226
        Me.FC_Age8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age7
        '
        Me.FC_Age7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age7.Location = New System.Drawing.Point(238, 204)
        Me.FC_Age7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age7.Name = "FC_Age7"
        Me.FC_Age7.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age7.TabIndex = 2225
        Me.FC_Age7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age6
        '
        Me.FC_Age6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age6.Location = New System.Drawing.Point(238, 178)
        Me.FC_Age6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age6.Name = "FC_Age6"
        Me.FC_Age6.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age6.TabIndex = 2224
        Me.FC_Age6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age5
        '
        Me.FC_Age5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age5.Location = New System.Drawing.Point(238, 152)
        Me.FC_Age5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age5.Name = "FC_Age5"
        Me.FC_Age5.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age5.TabIndex = 2223
        Me.FC_Age5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age4
        '
        Me.FC_Age4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age4.Location = New System.Drawing.Point(238, 126)
        Me.FC_Age4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age4.Name = "FC_Age4"
        Me.FC_Age4.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age4.TabIndex = 2222
        Me.FC_Age4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age3
        '
        Me.FC_Age3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age3.Location = New System.Drawing.Point(238, 100)
        Me.FC_Age3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age3.Name = "FC_Age3"
        Me.FC_Age3.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age3.TabIndex = 2221
        Me.FC_Age3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age2
        '
        Me.FC_Age2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age2.Location = New System.Drawing.Point(238, 74)
        Me.FC_Age2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age2.Name = "FC_Age2"
        Me.FC_Age2.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age2.TabIndex = 2220
        Me.FC_Age2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Age1
        '
        Me.FC_Age1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Age1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Age1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Age1.Location = New System.Drawing.Point(238, 48)
        Me.FC_Age1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Age1.Name = "FC_Age1"
        Me.FC_Age1.Size = New System.Drawing.Size(60, 20)
        Me.FC_Age1.TabIndex = 2219
        Me.FC_Age1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_SRT_Distance
        '
        Me.FC_SRT_Distance.AutoEllipsis = True
        Me.FC_SRT_Distance.BackColor = System.Drawing.Color.Black
        Me.FC_SRT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_SRT_Distance.ForeColor = System.Drawing.Color.White
        Me.FC_SRT_Distance.Location = New System.Drawing.Point(496, 18)
        Me.FC_SRT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_SRT_Distance.Name = "FC_SRT_Distance"
        Me.FC_SRT_Distance.Size = New System.Drawing.Size(70, 20)
        Me.FC_SRT_Distance.TabIndex = 2207
        Me.FC_SRT_Distance.Text = "DISTANCE"
        Me.FC_SRT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_SRT_Price
        '
        Me.FC_SRT_Price.AutoEllipsis = True
        Me.FC_SRT_Price.BackColor = System.Drawing.Color.Black
        Me.FC_SRT_Price.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_SRT_Price.ForeColor = System.Drawing.Color.White
        Me.FC_SRT_Price.Location = New System.Drawing.Point(400, 18)
        Me.FC_SRT_Price.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_SRT_Price.Name = "FC_SRT_Price"
        Me.FC_SRT_Price.Size = New System.Drawing.Size(90, 20)
        Me.FC_SRT_Price.TabIndex = 2206
        Me.FC_SRT_Price.Text = "PRICE"
        Me.FC_SRT_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(7, 38)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(559, 1)
        Me.Label59.TabIndex = 2195
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_SRT_Stock
        '
        Me.FC_SRT_Stock.AutoEllipsis = True
        Me.FC_SRT_Stock.BackColor = System.Drawing.Color.Black
        Me.FC_SRT_Stock.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_SRT_Stock.ForeColor = System.Drawing.Color.White
        Me.FC_SRT_Stock.Location = New System.Drawing.Point(304, 18)
        Me.FC_SRT_Stock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_SRT_Stock.Name = "FC_SRT_Stock"
        Me.FC_SRT_Stock.Size = New System.Drawing.Size(90, 20)
        Me.FC_SRT_Stock.TabIndex = 2193
        Me.FC_SRT_Stock.Text = "STOCK"
        Me.FC_SRT_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_SRT_Name
        '
        Me.FC_SRT_Name.AutoEllipsis = True
        Me.FC_SRT_Name.BackColor = System.Drawing.Color.Black
        Me.FC_SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_SRT_Name.ForeColor = System.Drawing.Color.White
        Me.FC_SRT_Name.Location = New System.Drawing.Point(7, 18)
        Me.FC_SRT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_SRT_Name.Name = "FC_SRT_Name"
        Me.FC_SRT_Name.Size = New System.Drawing.Size(215, 20)
        Me.FC_SRT_Name.TabIndex = 2192
        Me.FC_SRT_Name.Text = "COMMODITY"
        Me.FC_SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FC_Stock9
        '
        Me.FC_Stock9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock9.Location = New System.Drawing.Point(304, 256)
        Me.FC_Stock9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock9.Name = "FC_Stock9"
        Me.FC_Stock9.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock9.TabIndex = 1232
        Me.FC_Stock9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Stock8
        '
        Me.FC_Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock8.Location = New System.Drawing.Point(304, 230)
        Me.FC_Stock8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock8.Name = "FC_Stock8"
        Me.FC_Stock8.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock8.TabIndex = 1231
        Me.FC_Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Stock7
        '
        Me.FC_Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock7.Location = New System.Drawing.Point(304, 204)
        Me.FC_Stock7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock7.Name = "FC_Stock7"
        Me.FC_Stock7.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock7.TabIndex = 1230
        Me.FC_Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Stock6
        '
        Me.FC_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock6.Location = New System.Drawing.Point(304, 178)
        Me.FC_Stock6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock6.Name = "FC_Stock6"
        Me.FC_Stock6.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock6.TabIndex = 1228
        Me.FC_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Stock5
        '
        Me.FC_Stock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock5.Location = New System.Drawing.Point(304, 152)
        Me.FC_Stock5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock5.Name = "FC_Stock5"
        Me.FC_Stock5.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock5.TabIndex = 1227
        Me.FC_Stock5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Stock4
        '
        Me.FC_Stock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock4.Location = New System.Drawing.Point(304, 126)
        Me.FC_Stock4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock4.Name = "FC_Stock4"
        Me.FC_Stock4.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock4.TabIndex = 1226
        Me.FC_Stock4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Stock3
        '
        Me.FC_Stock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock3.Location = New System.Drawing.Point(304, 100)
        Me.FC_Stock3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock3.Name = "FC_Stock3"
        Me.FC_Stock3.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock3.TabIndex = 1225
        Me.FC_Stock3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Stock2
        '
        Me.FC_Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock2.Location = New System.Drawing.Point(304, 74)
        Me.FC_Stock2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock2.Name = "FC_Stock2"
        Me.FC_Stock2.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock2.TabIndex = 1224
        Me.FC_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Stock1
        '
        Me.FC_Stock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Stock1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Stock1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Stock1.Location = New System.Drawing.Point(304, 48)
        Me.FC_Stock1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Stock1.Name = "FC_Stock1"
        Me.FC_Stock1.Size = New System.Drawing.Size(90, 20)
        Me.FC_Stock1.TabIndex = 1223
        Me.FC_Stock1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance9
        '
        Me.FC_Distance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance9.Location = New System.Drawing.Point(496, 256)
        Me.FC_Distance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance9.Name = "FC_Distance9"
        Me.FC_Distance9.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance9.TabIndex = 712
        Me.FC_Distance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price9
        '
        Me.FC_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price9.Location = New System.Drawing.Point(400, 256)
        Me.FC_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price9.Name = "FC_Price9"
        Me.FC_Price9.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price9.TabIndex = 711
        Me.FC_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance8
        '
        Me.FC_Distance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance8.Location = New System.Drawing.Point(496, 230)
        Me.FC_Distance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance8.Name = "FC_Distance8"
        Me.FC_Distance8.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance8.TabIndex = 709
        Me.FC_Distance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price8
        '
        Me.FC_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price8.Location = New System.Drawing.Point(400, 230)
        Me.FC_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price8.Name = "FC_Price8"
        Me.FC_Price8.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price8.TabIndex = 708
        Me.FC_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance7
        '
        Me.FC_Distance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance7.Location = New System.Drawing.Point(496, 204)
        Me.FC_Distance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance7.Name = "FC_Distance7"
        Me.FC_Distance7.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance7.TabIndex = 706
        Me.FC_Distance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price7
        '
        Me.FC_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price7.Location = New System.Drawing.Point(400, 204)
        Me.FC_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price7.Name = "FC_Price7"
        Me.FC_Price7.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price7.TabIndex = 705
        Me.FC_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance6
        '
        Me.FC_Distance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance6.Location = New System.Drawing.Point(496, 178)
        Me.FC_Distance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance6.Name = "FC_Distance6"
        Me.FC_Distance6.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance6.TabIndex = 700
        Me.FC_Distance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price6
        '
        Me.FC_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price6.Location = New System.Drawing.Point(400, 178)
        Me.FC_Price6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price6.Name = "FC_Price6"
        Me.FC_Price6.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price6.TabIndex = 699
        Me.FC_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance5
        '
        Me.FC_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance5.Location = New System.Drawing.Point(496, 152)
        Me.FC_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance5.Name = "FC_Distance5"
        Me.FC_Distance5.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance5.TabIndex = 697
        Me.FC_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price5
        '
        Me.FC_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price5.Location = New System.Drawing.Point(400, 152)
        Me.FC_Price5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price5.Name = "FC_Price5"
        Me.FC_Price5.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price5.TabIndex = 696
        Me.FC_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance4
        '
        Me.FC_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance4.Location = New System.Drawing.Point(496, 126)
        Me.FC_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance4.Name = "FC_Distance4"
        Me.FC_Distance4.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance4.TabIndex = 694
        Me.FC_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price4
        '
        Me.FC_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price4.Location = New System.Drawing.Point(400, 126)
        Me.FC_Price4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price4.Name = "FC_Price4"
        Me.FC_Price4.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price4.TabIndex = 693
        Me.FC_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance3
        '
        Me.FC_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance3.Location = New System.Drawing.Point(496, 100)
        Me.FC_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance3.Name = "FC_Distance3"
        Me.FC_Distance3.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance3.TabIndex = 691
        Me.FC_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price3
        '
        Me.FC_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price3.Location = New System.Drawing.Point(400, 100)
        Me.FC_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price3.Name = "FC_Price3"
        Me.FC_Price3.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price3.TabIndex = 690
        Me.FC_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance2
        '
        Me.FC_Distance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance2.Location = New System.Drawing.Point(496, 74)
        Me.FC_Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance2.Name = "FC_Distance2"
        Me.FC_Distance2.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance2.TabIndex = 688
        Me.FC_Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price2
        '
        Me.FC_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price2.Location = New System.Drawing.Point(400, 74)
        Me.FC_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price2.Name = "FC_Price2"
        Me.FC_Price2.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price2.TabIndex = 687
        Me.FC_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Distance1
        '
        Me.FC_Distance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Distance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Distance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Distance1.Location = New System.Drawing.Point(496, 48)
        Me.FC_Distance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Distance1.Name = "FC_Distance1"
        Me.FC_Distance1.Size = New System.Drawing.Size(70, 20)
        Me.FC_Distance1.TabIndex = 685
        Me.FC_Distance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_Price1
        '
        Me.FC_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Price1.Location = New System.Drawing.Point(400, 48)
        Me.FC_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Price1.Name = "FC_Price1"
        Me.FC_Price1.Size = New System.Drawing.Size(90, 20)
        Me.FC_Price1.TabIndex = 684
        Me.FC_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FC_ScrollBar
        '
        Me.FC_ScrollBar.LargeChange = 1
        Me.FC_ScrollBar.Location = New System.Drawing.Point(573, 48)
        Me.FC_ScrollBar.Name = "FC_ScrollBar"
        Me.FC_ScrollBar.Size = New System.Drawing.Size(15, 254)
        Me.FC_ScrollBar.TabIndex = 681
        '
        'FC_Name1
        '
        Me.FC_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Name1.Location = New System.Drawing.Point(7, 48)
        Me.FC_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Name1.Name = "FC_Name1"
        Me.FC_Name1.Size = New System.Drawing.Size(225, 20)
        Me.FC_Name1.TabIndex = 681
        Me.FC_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back9
        '
        Me.FC_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back9.Location = New System.Drawing.Point(7, 256)
        Me.FC_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back9.Name = "FC_Back9"
        Me.FC_Back9.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back9.TabIndex = 2216
        Me.FC_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back8
        '
        Me.FC_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back8.Location = New System.Drawing.Point(7, 230)
        Me.FC_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back8.Name = "FC_Back8"
        Me.FC_Back8.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back8.TabIndex = 2215
        Me.FC_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back7
        '
        Me.FC_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back7.Location = New System.Drawing.Point(7, 204)
        Me.FC_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back7.Name = "FC_Back7"
        Me.FC_Back7.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back7.TabIndex = 2214
        Me.FC_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back6
        '
        Me.FC_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back6.Location = New System.Drawing.Point(7, 178)
        Me.FC_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back6.Name = "FC_Back6"
        Me.FC_Back6.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back6.TabIndex = 2213
        Me.FC_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back5
        '
        Me.FC_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back5.Location = New System.Drawing.Point(7, 152)
        Me.FC_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back5.Name = "FC_Back5"
        Me.FC_Back5.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back5.TabIndex = 2212
        Me.FC_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back4
        '
        Me.FC_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back4.Location = New System.Drawing.Point(7, 126)
        Me.FC_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back4.Name = "FC_Back4"
        Me.FC_Back4.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back4.TabIndex = 2211
        Me.FC_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back3
        '
        Me.FC_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back3.Location = New System.Drawing.Point(7, 100)
        Me.FC_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back3.Name = "FC_Back3"
        Me.FC_Back3.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back3.TabIndex = 2210
        Me.FC_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back2
        '
        Me.FC_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back2.Location = New System.Drawing.Point(7, 74)
        Me.FC_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back2.Name = "FC_Back2"
        Me.FC_Back2.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back2.TabIndex = 2209
        Me.FC_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back1
        '
        Me.FC_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back1.Location = New System.Drawing.Point(7, 48)
        Me.FC_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back1.Name = "FC_Back1"
        Me.FC_Back1.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back1.TabIndex = 2208
        Me.FC_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Back10
        '
        Me.FC_Back10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FC_Back10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Back10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Back10.Location = New System.Drawing.Point(6, 282)
        Me.FC_Back10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Back10.Name = "FC_Back10"
        Me.FC_Back10.Size = New System.Drawing.Size(559, 20)
        Me.FC_Back10.TabIndex = 2233
        Me.FC_Back10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FC_Highlight
        '
        Me.FC_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FC_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FC_Highlight.Location = New System.Drawing.Point(4, 45)
        Me.FC_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FC_Highlight.Name = "FC_Highlight"
        Me.FC_Highlight.Size = New System.Drawing.Size(565, 26)
        Me.FC_Highlight.TabIndex = 1221
        Me.FC_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Pic_Illegal
        '
        Me.DES_Pic_Illegal.BackColor = System.Drawing.Color.Black
        Me.DES_Pic_Illegal.Location = New System.Drawing.Point(1817, 344)
        Me.DES_Pic_Illegal.Name = "DES_Pic_Illegal"
        Me.DES_Pic_Illegal.Size = New System.Drawing.Size(40, 40)
        Me.DES_Pic_Illegal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_Pic_Illegal.TabIndex = 2225
        Me.DES_Pic_Illegal.TabStop = False
        '
        'POS_Pic_Illegal
        '
        Me.POS_Pic_Illegal.BackColor = System.Drawing.Color.Black
        Me.POS_Pic_Illegal.Location = New System.Drawing.Point(582, 344)
        Me.POS_Pic_Illegal.Name = "POS_Pic_Illegal"
        Me.POS_Pic_Illegal.Size = New System.Drawing.Size(40, 40)
        Me.POS_Pic_Illegal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Pic_Illegal.TabIndex = 2224
        Me.POS_Pic_Illegal.TabStop = False
        '
        'DES_PIC_Service9
        '
        Me.DES_PIC_Service9.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service9.Location = New System.Drawing.Point(1671, 344)
        Me.DES_PIC_Service9.Name = "DES_PIC_Service9"
        Me.DES_PIC_Service9.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service9.TabIndex = 2223
        Me.DES_PIC_Service9.TabStop = False
        Me.DES_PIC_Service9.Visible = False
        '
        'DES_PIC_Service8
        '
        Me.DES_PIC_Service8.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service8.Location = New System.Drawing.Point(1625, 344)
        Me.DES_PIC_Service8.Name = "DES_PIC_Service8"
        Me.DES_PIC_Service8.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service8.TabIndex = 2222
        Me.DES_PIC_Service8.TabStop = False
        Me.DES_PIC_Service8.Visible = False
        '
        'POS_PIC_Service9
        '
        Me.POS_PIC_Service9.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service9.Location = New System.Drawing.Point(436, 344)
        Me.POS_PIC_Service9.Name = "POS_PIC_Service9"
        Me.POS_PIC_Service9.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service9.TabIndex = 2221
        Me.POS_PIC_Service9.TabStop = False
        Me.POS_PIC_Service9.Visible = False
        '
        'POS_PIC_Service8
        '
        Me.POS_PIC_Service8.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service8.Location = New System.Drawing.Point(390, 344)
        Me.POS_PIC_Service8.Name = "POS_PIC_Service8"
        Me.POS_PIC_Service8.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service8.TabIndex = 2220
        Me.POS_PIC_Service8.TabStop = False
        Me.POS_PIC_Service8.Visible = False
        '
        'DES_PIC_Pad
        '
        Me.DES_PIC_Pad.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Pad.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Pad.Location = New System.Drawing.Point(1461, 298)
        Me.DES_PIC_Pad.Name = "DES_PIC_Pad"
        Me.DES_PIC_Pad.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Pad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Pad.TabIndex = 2203
        Me.DES_PIC_Pad.TabStop = False
        '
        'DES_PIC_Service7
        '
        Me.DES_PIC_Service7.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service7.Location = New System.Drawing.Point(1579, 344)
        Me.DES_PIC_Service7.Name = "DES_PIC_Service7"
        Me.DES_PIC_Service7.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service7.TabIndex = 2202
        Me.DES_PIC_Service7.TabStop = False
        Me.DES_PIC_Service7.Visible = False
        '
        'DES_PIC_Service6
        '
        Me.DES_PIC_Service6.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service6.Location = New System.Drawing.Point(1533, 344)
        Me.DES_PIC_Service6.Name = "DES_PIC_Service6"
        Me.DES_PIC_Service6.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service6.TabIndex = 2201
        Me.DES_PIC_Service6.TabStop = False
        Me.DES_PIC_Service6.Visible = False
        '
        'DES_PIC_Service5
        '
        Me.DES_PIC_Service5.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service5.Location = New System.Drawing.Point(1487, 344)
        Me.DES_PIC_Service5.Name = "DES_PIC_Service5"
        Me.DES_PIC_Service5.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service5.TabIndex = 2200
        Me.DES_PIC_Service5.TabStop = False
        Me.DES_PIC_Service5.Visible = False
        '
        'DES_PIC_Service4
        '
        Me.DES_PIC_Service4.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service4.Location = New System.Drawing.Point(1441, 344)
        Me.DES_PIC_Service4.Name = "DES_PIC_Service4"
        Me.DES_PIC_Service4.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service4.TabIndex = 2199
        Me.DES_PIC_Service4.TabStop = False
        Me.DES_PIC_Service4.Visible = False
        '
        'POS_PIC_Pad
        '
        Me.POS_PIC_Pad.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Pad.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Pad.Location = New System.Drawing.Point(226, 298)
        Me.POS_PIC_Pad.Name = "POS_PIC_Pad"
        Me.POS_PIC_Pad.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Pad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Pad.TabIndex = 2203
        Me.POS_PIC_Pad.TabStop = False
        '
        'DES_PIC_Service3
        '
        Me.DES_PIC_Service3.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service3.Location = New System.Drawing.Point(1395, 344)
        Me.DES_PIC_Service3.Name = "DES_PIC_Service3"
        Me.DES_PIC_Service3.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service3.TabIndex = 2198
        Me.DES_PIC_Service3.TabStop = False
        Me.DES_PIC_Service3.Visible = False
        '
        'DES_PIC_Service2
        '
        Me.DES_PIC_Service2.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service2.Location = New System.Drawing.Point(1349, 344)
        Me.DES_PIC_Service2.Name = "DES_PIC_Service2"
        Me.DES_PIC_Service2.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service2.TabIndex = 1320
        Me.DES_PIC_Service2.TabStop = False
        Me.DES_PIC_Service2.Visible = False
        '
        'POS_PIC_Service7
        '
        Me.POS_PIC_Service7.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service7.Location = New System.Drawing.Point(344, 344)
        Me.POS_PIC_Service7.Name = "POS_PIC_Service7"
        Me.POS_PIC_Service7.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service7.TabIndex = 2202
        Me.POS_PIC_Service7.TabStop = False
        Me.POS_PIC_Service7.Visible = False
        '
        'DES_PIC_Service1
        '
        Me.DES_PIC_Service1.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Service1.Location = New System.Drawing.Point(1303, 344)
        Me.DES_PIC_Service1.Name = "DES_PIC_Service1"
        Me.DES_PIC_Service1.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service1.TabIndex = 2197
        Me.DES_PIC_Service1.TabStop = False
        Me.DES_PIC_Service1.Visible = False
        '
        'POS_PIC_Service6
        '
        Me.POS_PIC_Service6.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service6.Location = New System.Drawing.Point(298, 344)
        Me.POS_PIC_Service6.Name = "POS_PIC_Service6"
        Me.POS_PIC_Service6.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service6.TabIndex = 2201
        Me.POS_PIC_Service6.TabStop = False
        Me.POS_PIC_Service6.Visible = False
        '
        'DES_PIC_Service
        '
        Me.DES_PIC_Service.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Service.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Service.Location = New System.Drawing.Point(1248, 344)
        Me.DES_PIC_Service.Name = "DES_PIC_Service"
        Me.DES_PIC_Service.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Service.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Service.TabIndex = 2195
        Me.DES_PIC_Service.TabStop = False
        '
        'POS_PIC_Service5
        '
        Me.POS_PIC_Service5.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service5.Location = New System.Drawing.Point(252, 344)
        Me.POS_PIC_Service5.Name = "POS_PIC_Service5"
        Me.POS_PIC_Service5.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service5.TabIndex = 2200
        Me.POS_PIC_Service5.TabStop = False
        Me.POS_PIC_Service5.Visible = False
        '
        'POS_PIC_Service4
        '
        Me.POS_PIC_Service4.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service4.Location = New System.Drawing.Point(206, 344)
        Me.POS_PIC_Service4.Name = "POS_PIC_Service4"
        Me.POS_PIC_Service4.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service4.TabIndex = 2199
        Me.POS_PIC_Service4.TabStop = False
        Me.POS_PIC_Service4.Visible = False
        '
        'POS_PIC_Service3
        '
        Me.POS_PIC_Service3.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service3.Location = New System.Drawing.Point(160, 344)
        Me.POS_PIC_Service3.Name = "POS_PIC_Service3"
        Me.POS_PIC_Service3.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service3.TabIndex = 2198
        Me.POS_PIC_Service3.TabStop = False
        Me.POS_PIC_Service3.Visible = False
        '
        'DES_PIC_LastUpdate
        '
        Me.DES_PIC_LastUpdate.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_LastUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_LastUpdate.Location = New System.Drawing.Point(1616, 298)
    End Sub
End Class
