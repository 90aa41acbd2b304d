Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.DES_Export_Price1.Size = New System.Drawing.Size(90, 20)
        Me.DES_Export_Price1.TabIndex = 684
        Me.DES_Export_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_SB_Export
        '
        Me.DES_SB_Export.LargeChange = 1
        Me.DES_SB_Export.Location = New System.Drawing.Point(588, 48)
        Me.DES_SB_Export.Name = "DES_SB_Export"
        Me.DES_SB_Export.Size = New System.Drawing.Size(15, 254)
        Me.DES_SB_Export.TabIndex = 681
        '
        'DES_Export_Name10
        '
        Me.DES_Export_Name10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name10.Location = New System.Drawing.Point(35, 282)
        Me.DES_Export_Name10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name10.Name = "DES_Export_Name10"
        Me.DES_Export_Name10.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name10.TabIndex = 713
        Me.DES_Export_Name10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name9
        '
        Me.DES_Export_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name9.Location = New System.Drawing.Point(35, 256)
        Me.DES_Export_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name9.Name = "DES_Export_Name9"
        Me.DES_Export_Name9.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name9.TabIndex = 710
        Me.DES_Export_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name8
        '
        Me.DES_Export_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name8.Location = New System.Drawing.Point(35, 230)
        Me.DES_Export_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name8.Name = "DES_Export_Name8"
        Me.DES_Export_Name8.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name8.TabIndex = 707
        Me.DES_Export_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name7
        '
        Me.DES_Export_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name7.Location = New System.Drawing.Point(35, 204)
        Me.DES_Export_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name7.Name = "DES_Export_Name7"
        Me.DES_Export_Name7.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name7.TabIndex = 704
        Me.DES_Export_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name6
        '
        Me.DES_Export_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name6.Location = New System.Drawing.Point(35, 178)
        Me.DES_Export_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name6.Name = "DES_Export_Name6"
        Me.DES_Export_Name6.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name6.TabIndex = 698
        Me.DES_Export_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name5
        '
        Me.DES_Export_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name5.Location = New System.Drawing.Point(35, 152)
        Me.DES_Export_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name5.Name = "DES_Export_Name5"
        Me.DES_Export_Name5.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name5.TabIndex = 695
        Me.DES_Export_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name4
        '
        Me.DES_Export_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name4.Location = New System.Drawing.Point(35, 126)
        Me.DES_Export_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name4.Name = "DES_Export_Name4"
        Me.DES_Export_Name4.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name4.TabIndex = 692
        Me.DES_Export_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name3
        '
        Me.DES_Export_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name3.Location = New System.Drawing.Point(35, 100)
        Me.DES_Export_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name3.Name = "DES_Export_Name3"
        Me.DES_Export_Name3.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name3.TabIndex = 689
        Me.DES_Export_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name2
        '
        Me.DES_Export_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name2.Location = New System.Drawing.Point(35, 74)
        Me.DES_Export_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name2.Name = "DES_Export_Name2"
        Me.DES_Export_Name2.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name2.TabIndex = 686
        Me.DES_Export_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Name1
        '
        Me.DES_Export_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Name1.Location = New System.Drawing.Point(35, 48)
        Me.DES_Export_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Name1.Name = "DES_Export_Name1"
        Me.DES_Export_Name1.Size = New System.Drawing.Size(252, 20)
        Me.DES_Export_Name1.TabIndex = 681
        Me.DES_Export_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back10
        '
        Me.DES_Export_Back10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back10.Location = New System.Drawing.Point(35, 282)
        Me.DES_Export_Back10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back10.Name = "DES_Export_Back10"
        Me.DES_Export_Back10.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back10.TabIndex = 2217
        Me.DES_Export_Back10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back9
        '
        Me.DES_Export_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back9.Location = New System.Drawing.Point(35, 256)
        Me.DES_Export_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back9.Name = "DES_Export_Back9"
        Me.DES_Export_Back9.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back9.TabIndex = 2216
        Me.DES_Export_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back8
        '
        Me.DES_Export_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back8.Location = New System.Drawing.Point(35, 230)
        Me.DES_Export_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back8.Name = "DES_Export_Back8"
        Me.DES_Export_Back8.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back8.TabIndex = 2215
        Me.DES_Export_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back7
        '
        Me.DES_Export_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back7.Location = New System.Drawing.Point(35, 204)
        Me.DES_Export_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back7.Name = "DES_Export_Back7"
        Me.DES_Export_Back7.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back7.TabIndex = 2214
        Me.DES_Export_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back6
        '
        Me.DES_Export_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back6.Location = New System.Drawing.Point(35, 178)
        Me.DES_Export_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back6.Name = "DES_Export_Back6"
        Me.DES_Export_Back6.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back6.TabIndex = 2213
        Me.DES_Export_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back5
        '
        Me.DES_Export_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back5.Location = New System.Drawing.Point(35, 152)
        Me.DES_Export_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back5.Name = "DES_Export_Back5"
        Me.DES_Export_Back5.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back5.TabIndex = 2212
        Me.DES_Export_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back4
        '
        Me.DES_Export_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back4.Location = New System.Drawing.Point(35, 126)
        Me.DES_Export_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back4.Name = "DES_Export_Back4"
        Me.DES_Export_Back4.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back4.TabIndex = 2211
        Me.DES_Export_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back3
        '
        Me.DES_Export_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back3.Location = New System.Drawing.Point(35, 100)
        Me.DES_Export_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back3.Name = "DES_Export_Back3"
        Me.DES_Export_Back3.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back3.TabIndex = 2210
        Me.DES_Export_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back2
        '
        Me.DES_Export_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back2.Location = New System.Drawing.Point(35, 74)
        Me.DES_Export_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back2.Name = "DES_Export_Back2"
        Me.DES_Export_Back2.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back2.TabIndex = 2209
        Me.DES_Export_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Export_Back1
        '
        Me.DES_Export_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Export_Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Export_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Export_Back1.Location = New System.Drawing.Point(35, 48)
        Me.DES_Export_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Export_Back1.Name = "DES_Export_Back1"
        Me.DES_Export_Back1.Size = New System.Drawing.Size(546, 20)
        Me.DES_Export_Back1.TabIndex = 2208
        Me.DES_Export_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_Exports_Highlight
        '
        Me.DES_Exports_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Exports_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Exports_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Exports_Highlight.Location = New System.Drawing.Point(32, 45)
        Me.DES_Exports_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Exports_Highlight.Name = "DES_Exports_Highlight"
        Me.DES_Exports_Highlight.Size = New System.Drawing.Size(552, 26)
        Me.DES_Exports_Highlight.TabIndex = 1221
        Me.DES_Exports_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_TA
        '
        Me.FRM_TA.BackColor = System.Drawing.Color.Black
        Me.FRM_TA.Controls.Add(Me.BTN_TA_Switch_Icon)
        Me.FRM_TA.Controls.Add(Me.TA_SRT_Balance)
        Me.FRM_TA.Controls.Add(Me.TA_SRT_Price)
        Me.FRM_TA.Controls.Add(Me.TA_Icon10)
        Me.FRM_TA.Controls.Add(Me.TA_Icon9)
        Me.FRM_TA.Controls.Add(Me.TA_Icon8)
        Me.FRM_TA.Controls.Add(Me.TA_Icon7)
        Me.FRM_TA.Controls.Add(Me.TA_Icon6)
        Me.FRM_TA.Controls.Add(Me.TA_Icon5)
        Me.FRM_TA.Controls.Add(Me.TA_Icon4)
        Me.FRM_TA.Controls.Add(Me.TA_Icon3)
        Me.FRM_TA.Controls.Add(Me.TA_Icon2)
        Me.FRM_TA.Controls.Add(Me.TA_Icon1)
        Me.FRM_TA.Controls.Add(Me.Label23)
        Me.FRM_TA.Controls.Add(Me.TA_TypeIcon)
        Me.FRM_TA.Controls.Add(Me.TA_SRT_Stock)
        Me.FRM_TA.Controls.Add(Me.TA_SRT_Name)
        Me.FRM_TA.Controls.Add(Me.TA_Stock10)
        Me.FRM_TA.Controls.Add(Me.TA_Stock9)
        Me.FRM_TA.Controls.Add(Me.TA_Stock8)
        Me.FRM_TA.Controls.Add(Me.TA_Stock7)
        Me.FRM_TA.Controls.Add(Me.TA_Stock6)
        Me.FRM_TA.Controls.Add(Me.TA_Stock5)
        Me.FRM_TA.Controls.Add(Me.TA_Stock4)
        Me.FRM_TA.Controls.Add(Me.TA_Stock3)
        Me.FRM_TA.Controls.Add(Me.TA_Stock2)
        Me.FRM_TA.Controls.Add(Me.TA_Stock1)
        Me.FRM_TA.Controls.Add(Me.TA_Balance10)
        Me.FRM_TA.Controls.Add(Me.TA_Price10)
        Me.FRM_TA.Controls.Add(Me.TA_Balance9)
        Me.FRM_TA.Controls.Add(Me.TA_Price9)
        Me.FRM_TA.Controls.Add(Me.TA_Balance8)
        Me.FRM_TA.Controls.Add(Me.TA_Price8)
        Me.FRM_TA.Controls.Add(Me.TA_Balance7)
        Me.FRM_TA.Controls.Add(Me.TA_Price7)
        Me.FRM_TA.Controls.Add(Me.TA_Balance6)
        Me.FRM_TA.Controls.Add(Me.TA_Price6)
        Me.FRM_TA.Controls.Add(Me.TA_Balance5)
        Me.FRM_TA.Controls.Add(Me.TA_Price5)
        Me.FRM_TA.Controls.Add(Me.TA_Balance4)
        Me.FRM_TA.Controls.Add(Me.TA_Price4)
        Me.FRM_TA.Controls.Add(Me.TA_Balance3)
        Me.FRM_TA.Controls.Add(Me.TA_Price3)
        Me.FRM_TA.Controls.Add(Me.TA_Balance2)
        Me.FRM_TA.Controls.Add(Me.TA_Price2)
        Me.FRM_TA.Controls.Add(Me.TA_Balance1)
        Me.FRM_TA.Controls.Add(Me.TA_Price1)
        Me.FRM_TA.Controls.Add(Me.TA_ScrollBar)
        Me.FRM_TA.Controls.Add(Me.TA_Name10)
        Me.FRM_TA.Controls.Add(Me.TA_Name9)
        Me.FRM_TA.Controls.Add(Me.TA_Name8)
        Me.FRM_TA.Controls.Add(Me.TA_Name7)
        Me.FRM_TA.Controls.Add(Me.TA_Name6)
        Me.FRM_TA.Controls.Add(Me.TA_Name5)
        Me.FRM_TA.Controls.Add(Me.TA_Name4)
        Me.FRM_TA.Controls.Add(Me.TA_Name3)
        Me.FRM_TA.Controls.Add(Me.TA_Name2)
        Me.FRM_TA.Controls.Add(Me.TA_Name1)
        Me.FRM_TA.Controls.Add(Me.TA_Back10)
        Me.FRM_TA.Controls.Add(Me.TA_Back9)
        Me.FRM_TA.Controls.Add(Me.TA_Back8)
        Me.FRM_TA.Controls.Add(Me.TA_Back7)
        Me.FRM_TA.Controls.Add(Me.TA_Back6)
        Me.FRM_TA.Controls.Add(Me.TA_Back5)
        Me.FRM_TA.Controls.Add(Me.TA_Back4)
        Me.FRM_TA.Controls.Add(Me.TA_Back3)
        Me.FRM_TA.Controls.Add(Me.TA_Back2)
        Me.FRM_TA.Controls.Add(Me.TA_Back1)
        Me.FRM_TA.Controls.Add(Me.TA_Highlight)
        Me.FRM_TA.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_TA.ForeColor = System.Drawing.Color.White
        Me.FRM_TA.Location = New System.Drawing.Point(639, 66)
        Me.FRM_TA.Name = "FRM_TA"
        Me.FRM_TA.Size = New System.Drawing.Size(595, 313)
        Me.FRM_TA.TabIndex = 2210
        Me.FRM_TA.TabStop = False
        '
        'BTN_TA_Switch_Icon
        '
        Me.BTN_TA_Switch_Icon.BackColor = System.Drawing.Color.Black
        Me.BTN_TA_Switch_Icon.Font = New System.Drawing.Font("Wingdings 3", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_TA_Switch_Icon.ForeColor = System.Drawing.Color.White
        Me.BTN_TA_Switch_Icon.Location = New System.Drawing.Point(567, 16)
        Me.BTN_TA_Switch_Icon.Name = "BTN_TA_Switch_Icon"
        Me.BTN_TA_Switch_Icon.Size = New System.Drawing.Size(26, 22)
        Me.BTN_TA_Switch_Icon.TabIndex = 1191
        Me.BTN_TA_Switch_Icon.Text = "D"
        Me.BTN_TA_Switch_Icon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TA_SRT_Balance
        '
        Me.TA_SRT_Balance.AutoEllipsis = True
        Me.TA_SRT_Balance.BackColor = System.Drawing.Color.Black
        Me.TA_SRT_Balance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_SRT_Balance.ForeColor = System.Drawing.Color.White
        Me.TA_SRT_Balance.Location = New System.Drawing.Point(476, 18)
        Me.TA_SRT_Balance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_SRT_Balance.Name = "TA_SRT_Balance"
        Me.TA_SRT_Balance.Size = New System.Drawing.Size(90, 20)
        Me.TA_SRT_Balance.TabIndex = 2207
        Me.TA_SRT_Balance.Text = "PROFIT"
        Me.TA_SRT_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TA_SRT_Price
        '
        Me.TA_SRT_Price.AutoEllipsis = True
        Me.TA_SRT_Price.BackColor = System.Drawing.Color.Black
        Me.TA_SRT_Price.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_SRT_Price.ForeColor = System.Drawing.Color.White
        Me.TA_SRT_Price.Location = New System.Drawing.Point(378, 18)
        Me.TA_SRT_Price.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_SRT_Price.Name = "TA_SRT_Price"
        Me.TA_SRT_Price.Size = New System.Drawing.Size(90, 20)
        Me.TA_SRT_Price.TabIndex = 2206
        Me.TA_SRT_Price.Text = "PRICE"
        Me.TA_SRT_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TA_Icon10
        '
        Me.TA_Icon10.BackColor = System.Drawing.Color.Black
        Me.TA_Icon10.Location = New System.Drawing.Point(6, 282)
        Me.TA_Icon10.Name = "TA_Icon10"
        Me.TA_Icon10.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon10.TabIndex = 2205
        Me.TA_Icon10.TabStop = False
        '
        'TA_Icon9
        '
        Me.TA_Icon9.BackColor = System.Drawing.Color.Black
        Me.TA_Icon9.Location = New System.Drawing.Point(6, 256)
        Me.TA_Icon9.Name = "TA_Icon9"
        Me.TA_Icon9.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon9.TabIndex = 2204
        Me.TA_Icon9.TabStop = False
        '
        'TA_Icon8
        '
        Me.TA_Icon8.BackColor = System.Drawing.Color.Black
        Me.TA_Icon8.Location = New System.Drawing.Point(6, 230)
        Me.TA_Icon8.Name = "TA_Icon8"
        Me.TA_Icon8.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon8.TabIndex = 2203
        Me.TA_Icon8.TabStop = False
        '
        'TA_Icon7
        '
        Me.TA_Icon7.BackColor = System.Drawing.Color.Black
        Me.TA_Icon7.Location = New System.Drawing.Point(6, 204)
        Me.TA_Icon7.Name = "TA_Icon7"
        Me.TA_Icon7.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon7.TabIndex = 2202
        Me.TA_Icon7.TabStop = False
        '
        'TA_Icon6
        '
        Me.TA_Icon6.BackColor = System.Drawing.Color.Black
        Me.TA_Icon6.Location = New System.Drawing.Point(6, 178)
        Me.TA_Icon6.Name = "TA_Icon6"
        Me.TA_Icon6.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon6.TabIndex = 2201
        Me.TA_Icon6.TabStop = False
        '
        'TA_Icon5
        '
        Me.TA_Icon5.BackColor = System.Drawing.Color.Black
        Me.TA_Icon5.Location = New System.Drawing.Point(6, 152)
        Me.TA_Icon5.Name = "TA_Icon5"
        Me.TA_Icon5.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon5.TabIndex = 2200
        Me.TA_Icon5.TabStop = False
        '
        'TA_Icon4
        '
        Me.TA_Icon4.BackColor = System.Drawing.Color.Black
        Me.TA_Icon4.Location = New System.Drawing.Point(6, 126)
        Me.TA_Icon4.Name = "TA_Icon4"
        Me.TA_Icon4.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon4.TabIndex = 2199
        Me.TA_Icon4.TabStop = False
        '
        'TA_Icon3
        '
        Me.TA_Icon3.BackColor = System.Drawing.Color.Black
        Me.TA_Icon3.Location = New System.Drawing.Point(6, 100)
        Me.TA_Icon3.Name = "TA_Icon3"
        Me.TA_Icon3.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon3.TabIndex = 2198
        Me.TA_Icon3.TabStop = False
        '
        'TA_Icon2
        '
        Me.TA_Icon2.BackColor = System.Drawing.Color.Black
        Me.TA_Icon2.Location = New System.Drawing.Point(6, 74)
        Me.TA_Icon2.Name = "TA_Icon2"
        Me.TA_Icon2.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon2.TabIndex = 2197
        Me.TA_Icon2.TabStop = False
        '
        'TA_Icon1
        '
        Me.TA_Icon1.BackColor = System.Drawing.Color.Black
        Me.TA_Icon1.Location = New System.Drawing.Point(6, 48)
        Me.TA_Icon1.Name = "TA_Icon1"
        Me.TA_Icon1.Size = New System.Drawing.Size(20, 20)
        Me.TA_Icon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_Icon1.TabIndex = 2196
        Me.TA_Icon1.TabStop = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(6, 38)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(560, 1)
        Me.Label23.TabIndex = 2195
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TA_TypeIcon
        '
        Me.TA_TypeIcon.Image = My.Resources.Resources.Commodity_off
        Me.TA_TypeIcon.Location = New System.Drawing.Point(6, 18)
        Me.TA_TypeIcon.Name = "TA_TypeIcon"
        Me.TA_TypeIcon.Size = New System.Drawing.Size(20, 20)
        Me.TA_TypeIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.TA_TypeIcon.TabIndex = 2194
        Me.TA_TypeIcon.TabStop = False
        '
        'TA_SRT_Stock
        '
        Me.TA_SRT_Stock.AutoEllipsis = True
        Me.TA_SRT_Stock.BackColor = System.Drawing.Color.Black
        Me.TA_SRT_Stock.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_SRT_Stock.ForeColor = System.Drawing.Color.White
        Me.TA_SRT_Stock.Location = New System.Drawing.Point(280, 18)
        Me.TA_SRT_Stock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_SRT_Stock.Name = "TA_SRT_Stock"
        Me.TA_SRT_Stock.Size = New System.Drawing.Size(90, 20)
        Me.TA_SRT_Stock.TabIndex = 2193
        Me.TA_SRT_Stock.Text = "STOCK"
        Me.TA_SRT_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TA_SRT_Name
        '
        Me.TA_SRT_Name.AutoEllipsis = True
        Me.TA_SRT_Name.BackColor = System.Drawing.Color.Black
        Me.TA_SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_SRT_Name.ForeColor = System.Drawing.Color.White
        Me.TA_SRT_Name.Location = New System.Drawing.Point(35, 18)
        Me.TA_SRT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_SRT_Name.Name = "TA_SRT_Name"
        Me.TA_SRT_Name.Size = New System.Drawing.Size(237, 20)
        Me.TA_SRT_Name.TabIndex = 2192
        Me.TA_SRT_Name.Text = "COMMODITY"
        Me.TA_SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TA_Stock10
        '
        Me.TA_Stock10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock10.Location = New System.Drawing.Point(280, 282)
        Me.TA_Stock10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock10.Name = "TA_Stock10"
        Me.TA_Stock10.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock10.TabIndex = 1233
        Me.TA_Stock10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock9
        '
        Me.TA_Stock9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock9.Location = New System.Drawing.Point(280, 256)
        Me.TA_Stock9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock9.Name = "TA_Stock9"
        Me.TA_Stock9.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock9.TabIndex = 1232
        Me.TA_Stock9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock8
        '
        Me.TA_Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock8.Location = New System.Drawing.Point(280, 230)
        Me.TA_Stock8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock8.Name = "TA_Stock8"
        Me.TA_Stock8.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock8.TabIndex = 1231
        Me.TA_Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock7
        '
        Me.TA_Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock7.Location = New System.Drawing.Point(280, 204)
        Me.TA_Stock7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock7.Name = "TA_Stock7"
        Me.TA_Stock7.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock7.TabIndex = 1230
        Me.TA_Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock6
        '
        Me.TA_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock6.Location = New System.Drawing.Point(280, 178)
        Me.TA_Stock6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock6.Name = "TA_Stock6"
        Me.TA_Stock6.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock6.TabIndex = 1228
        Me.TA_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock5
        '
        Me.TA_Stock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock5.Location = New System.Drawing.Point(280, 152)
        Me.TA_Stock5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock5.Name = "TA_Stock5"
        Me.TA_Stock5.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock5.TabIndex = 1227
        Me.TA_Stock5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock4
        '
        Me.TA_Stock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock4.Location = New System.Drawing.Point(280, 126)
        Me.TA_Stock4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock4.Name = "TA_Stock4"
        Me.TA_Stock4.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock4.TabIndex = 1226
        Me.TA_Stock4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock3
        '
        Me.TA_Stock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock3.Location = New System.Drawing.Point(280, 100)
        Me.TA_Stock3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock3.Name = "TA_Stock3"
        Me.TA_Stock3.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock3.TabIndex = 1225
        Me.TA_Stock3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock2
        '
        Me.TA_Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock2.Location = New System.Drawing.Point(280, 74)
        Me.TA_Stock2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock2.Name = "TA_Stock2"
        Me.TA_Stock2.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock2.TabIndex = 1224
        Me.TA_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Stock1
        '
        Me.TA_Stock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Stock1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Stock1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Stock1.Location = New System.Drawing.Point(280, 48)
        Me.TA_Stock1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Stock1.Name = "TA_Stock1"
        Me.TA_Stock1.Size = New System.Drawing.Size(90, 20)
        Me.TA_Stock1.TabIndex = 1223
        Me.TA_Stock1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance10
        '
        Me.TA_Balance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance10.Location = New System.Drawing.Point(476, 282)
        Me.TA_Balance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance10.Name = "TA_Balance10"
        Me.TA_Balance10.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance10.TabIndex = 715
        Me.TA_Balance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price10
        '
        Me.TA_Price10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price10.Location = New System.Drawing.Point(378, 282)
        Me.TA_Price10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price10.Name = "TA_Price10"
        Me.TA_Price10.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price10.TabIndex = 714
        Me.TA_Price10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance9
        '
        Me.TA_Balance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance9.Location = New System.Drawing.Point(476, 256)
        Me.TA_Balance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance9.Name = "TA_Balance9"
        Me.TA_Balance9.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance9.TabIndex = 712
        Me.TA_Balance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price9
        '
        Me.TA_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price9.Location = New System.Drawing.Point(378, 256)
        Me.TA_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price9.Name = "TA_Price9"
        Me.TA_Price9.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price9.TabIndex = 711
        Me.TA_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance8
        '
        Me.TA_Balance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance8.Location = New System.Drawing.Point(476, 230)
        Me.TA_Balance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance8.Name = "TA_Balance8"
        Me.TA_Balance8.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance8.TabIndex = 709
        Me.TA_Balance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price8
        '
        Me.TA_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price8.Location = New System.Drawing.Point(378, 230)
        Me.TA_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price8.Name = "TA_Price8"
        Me.TA_Price8.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price8.TabIndex = 708
        Me.TA_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance7
        '
        Me.TA_Balance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance7.Location = New System.Drawing.Point(476, 204)
        Me.TA_Balance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance7.Name = "TA_Balance7"
        Me.TA_Balance7.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance7.TabIndex = 706
        Me.TA_Balance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price7
        '
        Me.TA_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price7.Location = New System.Drawing.Point(378, 204)
        Me.TA_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price7.Name = "TA_Price7"
        Me.TA_Price7.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price7.TabIndex = 705
        Me.TA_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance6
        '
        Me.TA_Balance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance6.Location = New System.Drawing.Point(476, 178)
        Me.TA_Balance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance6.Name = "TA_Balance6"
        Me.TA_Balance6.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance6.TabIndex = 700
        Me.TA_Balance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price6
        '
        Me.TA_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price6.Location = New System.Drawing.Point(378, 178)
        Me.TA_Price6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price6.Name = "TA_Price6"
        Me.TA_Price6.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price6.TabIndex = 699
        Me.TA_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance5
        '
        Me.TA_Balance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance5.Location = New System.Drawing.Point(476, 152)
        Me.TA_Balance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance5.Name = "TA_Balance5"
        Me.TA_Balance5.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance5.TabIndex = 697
        Me.TA_Balance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price5
        '
        Me.TA_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price5.Location = New System.Drawing.Point(378, 152)
        Me.TA_Price5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price5.Name = "TA_Price5"
        Me.TA_Price5.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price5.TabIndex = 696
        Me.TA_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance4
        '
        Me.TA_Balance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance4.Location = New System.Drawing.Point(476, 126)
        Me.TA_Balance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance4.Name = "TA_Balance4"
        Me.TA_Balance4.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance4.TabIndex = 694
        Me.TA_Balance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price4
        '
        Me.TA_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price4.Location = New System.Drawing.Point(378, 126)
        Me.TA_Price4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price4.Name = "TA_Price4"
        Me.TA_Price4.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price4.TabIndex = 693
        Me.TA_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance3
        '
        Me.TA_Balance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance3.Location = New System.Drawing.Point(476, 100)
        Me.TA_Balance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance3.Name = "TA_Balance3"
        Me.TA_Balance3.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance3.TabIndex = 691
        Me.TA_Balance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price3
        '
        Me.TA_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price3.Location = New System.Drawing.Point(378, 100)
        Me.TA_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price3.Name = "TA_Price3"
        Me.TA_Price3.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price3.TabIndex = 690
        Me.TA_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance2
        '
        Me.TA_Balance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance2.Location = New System.Drawing.Point(476, 74)
        Me.TA_Balance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance2.Name = "TA_Balance2"
        Me.TA_Balance2.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance2.TabIndex = 688
        Me.TA_Balance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price2
        '
        Me.TA_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price2.Location = New System.Drawing.Point(378, 74)
        Me.TA_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price2.Name = "TA_Price2"
        Me.TA_Price2.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price2.TabIndex = 687
        Me.TA_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Balance1
        '
        Me.TA_Balance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Balance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Balance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Balance1.Location = New System.Drawing.Point(476, 48)
        Me.TA_Balance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Balance1.Name = "TA_Balance1"
        Me.TA_Balance1.Size = New System.Drawing.Size(90, 20)
        Me.TA_Balance1.TabIndex = 685
        Me.TA_Balance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_Price1
        '
        Me.TA_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Price1.Location = New System.Drawing.Point(378, 48)
        Me.TA_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Price1.Name = "TA_Price1"
        Me.TA_Price1.Size = New System.Drawing.Size(90, 20)
        Me.TA_Price1.TabIndex = 684
        Me.TA_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TA_ScrollBar
        '
        Me.TA_ScrollBar.LargeChange = 1
        Me.TA_ScrollBar.Location = New System.Drawing.Point(573, 48)
        Me.TA_ScrollBar.Name = "TA_ScrollBar"
        Me.TA_ScrollBar.Size = New System.Drawing.Size(15, 254)
        Me.TA_ScrollBar.TabIndex = 681
        '
        'TA_Name10
        '
        Me.TA_Name10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name10.Location = New System.Drawing.Point(35, 282)
        Me.TA_Name10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name10.Name = "TA_Name10"
        Me.TA_Name10.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name10.TabIndex = 713
        Me.TA_Name10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name9
        '
        Me.TA_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name9.Location = New System.Drawing.Point(35, 256)
        Me.TA_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name9.Name = "TA_Name9"
        Me.TA_Name9.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name9.TabIndex = 710
        Me.TA_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name8
        '
        Me.TA_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name8.Location = New System.Drawing.Point(35, 230)
        Me.TA_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name8.Name = "TA_Name8"
        Me.TA_Name8.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name8.TabIndex = 707
        Me.TA_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name7
        '
        Me.TA_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name7.Location = New System.Drawing.Point(35, 204)
        Me.TA_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name7.Name = "TA_Name7"
        Me.TA_Name7.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name7.TabIndex = 704
        Me.TA_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name6
        '
        Me.TA_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name6.Location = New System.Drawing.Point(35, 178)
        Me.TA_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name6.Name = "TA_Name6"
        Me.TA_Name6.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name6.TabIndex = 698
        Me.TA_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name5
        '
        Me.TA_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name5.Location = New System.Drawing.Point(35, 152)
        Me.TA_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name5.Name = "TA_Name5"
        Me.TA_Name5.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name5.TabIndex = 695
        Me.TA_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name4
        '
        Me.TA_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name4.Location = New System.Drawing.Point(35, 126)
        Me.TA_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name4.Name = "TA_Name4"
        Me.TA_Name4.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name4.TabIndex = 692
        Me.TA_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name3
        '
        Me.TA_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name3.Location = New System.Drawing.Point(35, 100)
        Me.TA_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name3.Name = "TA_Name3"
        Me.TA_Name3.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name3.TabIndex = 689
        Me.TA_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name2
        '
        Me.TA_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name2.Location = New System.Drawing.Point(35, 74)
        Me.TA_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name2.Name = "TA_Name2"
        Me.TA_Name2.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name2.TabIndex = 686
        Me.TA_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Name1
        '
        Me.TA_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Name1.Location = New System.Drawing.Point(35, 48)
        Me.TA_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Name1.Name = "TA_Name1"
        Me.TA_Name1.Size = New System.Drawing.Size(237, 20)
        Me.TA_Name1.TabIndex = 681
        Me.TA_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back10
        '
        Me.TA_Back10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back10.Location = New System.Drawing.Point(35, 282)
        Me.TA_Back10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back10.Name = "TA_Back10"
        Me.TA_Back10.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back10.TabIndex = 2217
        Me.TA_Back10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TA_Back9
        '
        Me.TA_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TA_Back9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TA_Back9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TA_Back9.Location = New System.Drawing.Point(35, 256)
        Me.TA_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TA_Back9.Name = "TA_Back9"
        Me.TA_Back9.Size = New System.Drawing.Size(531, 20)
        Me.TA_Back9.TabIndex = 2216
        Me.TA_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
    End Sub

End Class
