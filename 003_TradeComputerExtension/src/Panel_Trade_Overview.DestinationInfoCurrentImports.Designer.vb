Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(1508, 337)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 1)
        Me.Label10.TabIndex = 2206
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(1293, 344)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(4, 40)
        Me.Label13.TabIndex = 2196
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(1661, 298)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(4, 40)
        Me.Label14.TabIndex = 2194
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_LastUpdate
        '
        Me.DES_Value_LastUpdate.AutoEllipsis = True
        Me.DES_Value_LastUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_LastUpdate.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_LastUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_LastUpdate.Location = New System.Drawing.Point(1665, 317)
        Me.DES_Value_LastUpdate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_LastUpdate.Name = "DES_Value_LastUpdate"
        Me.DES_Value_LastUpdate.Size = New System.Drawing.Size(192, 20)
        Me.DES_Value_LastUpdate.TabIndex = 2192
        Me.DES_Value_LastUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_LastUpdate
        '
        Me.DES_TXT_LastUpdate.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_LastUpdate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_LastUpdate.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_LastUpdate.Location = New System.Drawing.Point(1665, 298)
        Me.DES_TXT_LastUpdate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_LastUpdate.Name = "DES_TXT_LastUpdate"
        Me.DES_TXT_LastUpdate.Size = New System.Drawing.Size(192, 18)
        Me.DES_TXT_LastUpdate.TabIndex = 2191
        Me.DES_TXT_LastUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(1663, 337)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(194, 1)
        Me.Label19.TabIndex = 2193
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(1293, 298)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(4, 40)
        Me.Label32.TabIndex = 2184
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_Distance
        '
        Me.DES_Value_Distance.AutoEllipsis = True
        Me.DES_Value_Distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_Distance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_Distance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_Distance.Location = New System.Drawing.Point(1297, 317)
        Me.DES_Value_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_Distance.Name = "DES_Value_Distance"
        Me.DES_Value_Distance.Size = New System.Drawing.Size(157, 20)
        Me.DES_Value_Distance.TabIndex = 2182
        Me.DES_Value_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_Distance
        '
        Me.DES_TXT_Distance.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_Distance.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_Distance.Location = New System.Drawing.Point(1297, 298)
        Me.DES_TXT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_Distance.Name = "DES_TXT_Distance"
        Me.DES_TXT_Distance.Size = New System.Drawing.Size(157, 18)
        Me.DES_TXT_Distance.TabIndex = 2181
        Me.DES_TXT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(1295, 337)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(159, 1)
        Me.Label38.TabIndex = 2183
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(1293, 160)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(4, 40)
        Me.Label40.TabIndex = 2179
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_Allegiance
        '
        Me.DES_Value_Allegiance.AutoEllipsis = True
        Me.DES_Value_Allegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_Allegiance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_Allegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_Allegiance.Location = New System.Drawing.Point(1297, 179)
        Me.DES_Value_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_Allegiance.Name = "DES_Value_Allegiance"
        Me.DES_Value_Allegiance.Size = New System.Drawing.Size(343, 20)
        Me.DES_Value_Allegiance.TabIndex = 2177
        Me.DES_Value_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_Allegiance
        '
        Me.DES_TXT_Allegiance.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_Allegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_Allegiance.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_Allegiance.Location = New System.Drawing.Point(1297, 160)
        Me.DES_TXT_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_Allegiance.Name = "DES_TXT_Allegiance"
        Me.DES_TXT_Allegiance.Size = New System.Drawing.Size(343, 18)
        Me.DES_TXT_Allegiance.TabIndex = 2176
        Me.DES_TXT_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(1295, 199)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(345, 1)
        Me.Label48.TabIndex = 2178
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(1692, 206)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(4, 40)
        Me.Label49.TabIndex = 2174
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_State
        '
        Me.DES_Value_State.AutoEllipsis = True
        Me.DES_Value_State.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_State.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_State.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_State.Location = New System.Drawing.Point(1696, 225)
        Me.DES_Value_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_State.Name = "DES_Value_State"
        Me.DES_Value_State.Size = New System.Drawing.Size(161, 20)
        Me.DES_Value_State.TabIndex = 2172
        Me.DES_Value_State.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_State
        '
        Me.DES_TXT_State.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_State.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_State.Location = New System.Drawing.Point(1696, 206)
        Me.DES_TXT_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_State.Name = "DES_TXT_State"
        Me.DES_TXT_State.Size = New System.Drawing.Size(161, 18)
        Me.DES_TXT_State.TabIndex = 2171
        Me.DES_TXT_State.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(1694, 245)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(163, 1)
        Me.Label53.TabIndex = 2173
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(1293, 206)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(4, 40)
        Me.Label54.TabIndex = 2169
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_Faction
        '
        Me.DES_Value_Faction.AutoEllipsis = True
        Me.DES_Value_Faction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_Faction.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_Faction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_Faction.Location = New System.Drawing.Point(1297, 225)
        Me.DES_Value_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_Faction.Name = "DES_Value_Faction"
        Me.DES_Value_Faction.Size = New System.Drawing.Size(343, 20)
        Me.DES_Value_Faction.TabIndex = 2167
        Me.DES_Value_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_Faction
        '
        Me.DES_TXT_Faction.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_Faction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_Faction.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_Faction.Location = New System.Drawing.Point(1297, 206)
        Me.DES_TXT_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_Faction.Name = "DES_TXT_Faction"
        Me.DES_TXT_Faction.Size = New System.Drawing.Size(343, 18)
        Me.DES_TXT_Faction.TabIndex = 2166
        Me.DES_TXT_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(1295, 245)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(345, 1)
        Me.Label57.TabIndex = 2168
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(1692, 252)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(4, 40)
        Me.Label58.TabIndex = 2164
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_Security
        '
        Me.DES_Value_Security.AutoEllipsis = True
        Me.DES_Value_Security.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_Security.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_Security.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_Security.Location = New System.Drawing.Point(1696, 271)
        Me.DES_Value_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_Security.Name = "DES_Value_Security"
        Me.DES_Value_Security.Size = New System.Drawing.Size(161, 20)
        Me.DES_Value_Security.TabIndex = 2162
        Me.DES_Value_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_Security
        '
        Me.DES_TXT_Security.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_Security.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_Security.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_Security.Location = New System.Drawing.Point(1696, 252)
        Me.DES_TXT_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_Security.Name = "DES_TXT_Security"
        Me.DES_TXT_Security.Size = New System.Drawing.Size(161, 18)
        Me.DES_TXT_Security.TabIndex = 2161
        Me.DES_TXT_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(1694, 291)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(163, 1)
        Me.Label61.TabIndex = 2163
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(1293, 252)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(4, 40)
        Me.Label62.TabIndex = 2159
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_Government
        '
        Me.DES_Value_Government.AutoEllipsis = True
        Me.DES_Value_Government.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_Government.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_Government.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_Government.Location = New System.Drawing.Point(1297, 271)
        Me.DES_Value_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_Government.Name = "DES_Value_Government"
        Me.DES_Value_Government.Size = New System.Drawing.Size(343, 20)
        Me.DES_Value_Government.TabIndex = 2157
        Me.DES_Value_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_Government
        '
        Me.DES_TXT_Government.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_Government.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_Government.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_Government.Location = New System.Drawing.Point(1297, 252)
        Me.DES_TXT_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_Government.Name = "DES_TXT_Government"
        Me.DES_TXT_Government.Size = New System.Drawing.Size(343, 18)
        Me.DES_TXT_Government.TabIndex = 2156
        Me.DES_TXT_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(1295, 291)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(345, 1)
        Me.Label65.TabIndex = 2158
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label66.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(1492, 114)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(4, 40)
        Me.Label66.TabIndex = 2154
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_SEconomy
        '
        Me.DES_Value_SEconomy.AutoEllipsis = True
        Me.DES_Value_SEconomy.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_SEconomy.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_SEconomy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_SEconomy.Location = New System.Drawing.Point(1496, 133)
        Me.DES_Value_SEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_SEconomy.Name = "DES_Value_SEconomy"
        Me.DES_Value_SEconomy.Size = New System.Drawing.Size(144, 20)
        Me.DES_Value_SEconomy.TabIndex = 2152
        Me.DES_Value_SEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_SEconomy
        '
        Me.DES_TXT_SEconomy.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_SEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_SEconomy.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_SEconomy.Location = New System.Drawing.Point(1496, 114)
        Me.DES_TXT_SEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_SEconomy.Name = "DES_TXT_SEconomy"
        Me.DES_TXT_SEconomy.Size = New System.Drawing.Size(144, 18)
        Me.DES_TXT_SEconomy.TabIndex = 2151
        Me.DES_TXT_SEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label69.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(1494, 153)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(146, 1)
        Me.Label69.TabIndex = 2153
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label70.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(1293, 114)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(4, 40)
        Me.Label70.TabIndex = 2149
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_PEconomy
        '
        Me.DES_Value_PEconomy.AutoEllipsis = True
        Me.DES_Value_PEconomy.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_PEconomy.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_PEconomy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_PEconomy.Location = New System.Drawing.Point(1297, 133)
        Me.DES_Value_PEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_PEconomy.Name = "DES_Value_PEconomy"
        Me.DES_Value_PEconomy.Size = New System.Drawing.Size(144, 20)
        Me.DES_Value_PEconomy.TabIndex = 2147
        Me.DES_Value_PEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_PEconomy
        '
        Me.DES_TXT_PEconomy.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_PEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_PEconomy.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_PEconomy.Location = New System.Drawing.Point(1297, 114)
        Me.DES_TXT_PEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_PEconomy.Name = "DES_TXT_PEconomy"
        Me.DES_TXT_PEconomy.Size = New System.Drawing.Size(144, 18)
        Me.DES_TXT_PEconomy.TabIndex = 2146
        Me.DES_TXT_PEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(1295, 153)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(146, 1)
        Me.Label73.TabIndex = 2148
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label74.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(1293, 68)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(4, 40)
        Me.Label74.TabIndex = 2145
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_StarSystem
        '
        Me.DES_Value_StarSystem.AutoEllipsis = True
        Me.DES_Value_StarSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_StarSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_StarSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_StarSystem.Location = New System.Drawing.Point(1297, 87)
        Me.DES_Value_StarSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_StarSystem.Name = "DES_Value_StarSystem"
        Me.DES_Value_StarSystem.Size = New System.Drawing.Size(343, 20)
        Me.DES_Value_StarSystem.TabIndex = 2143
        Me.DES_Value_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_StarSystem
        '
        Me.DES_TXT_StarSystem.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_StarSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_StarSystem.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_StarSystem.Location = New System.Drawing.Point(1297, 68)
        Me.DES_TXT_StarSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_StarSystem.Name = "DES_TXT_StarSystem"
        Me.DES_TXT_StarSystem.Size = New System.Drawing.Size(343, 18)
        Me.DES_TXT_StarSystem.TabIndex = 2142
        Me.DES_TXT_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label77.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(1295, 107)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(345, 1)
        Me.Label77.TabIndex = 2144
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_POS_Imports
        '
        Me.FRM_POS_Imports.BackColor = System.Drawing.Color.Black
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Imports_SRT_Balance)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Imports_SRT_Price)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon10)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon9)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon8)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon7)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon6)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon5)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon4)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon3)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon2)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Icon1)
        Me.FRM_POS_Imports.Controls.Add(Me.Label18)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Imports_TypeIcon)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Imports_SRT_Stock)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Imports_SRT_Name)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock10)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock9)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock8)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock7)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock6)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock5)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock4)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock3)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock2)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Stock1)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance10)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price10)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance9)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price9)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance8)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price8)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance7)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price7)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance6)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price6)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance5)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price5)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance4)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price4)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance3)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price3)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance2)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price2)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Balance1)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Price1)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_SB_Import)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name10)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name9)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name8)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name7)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name6)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name5)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name4)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name3)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name2)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Name1)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back10)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back9)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back8)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back7)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back6)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back5)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back4)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back3)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back2)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Import_Back1)
        Me.FRM_POS_Imports.Controls.Add(Me.POS_Imports_Highlight)
        Me.FRM_POS_Imports.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_POS_Imports.ForeColor = System.Drawing.Color.White
        Me.FRM_POS_Imports.Location = New System.Drawing.Point(12, 467)
        Me.FRM_POS_Imports.Name = "FRM_POS_Imports"
        Me.FRM_POS_Imports.Size = New System.Drawing.Size(610, 313)
        Me.FRM_POS_Imports.TabIndex = 1321
        Me.FRM_POS_Imports.TabStop = False
        '
        'POS_Imports_SRT_Balance
        '
        Me.POS_Imports_SRT_Balance.AutoEllipsis = True
        Me.POS_Imports_SRT_Balance.BackColor = System.Drawing.Color.Black
        Me.POS_Imports_SRT_Balance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Imports_SRT_Balance.ForeColor = System.Drawing.Color.White
        Me.POS_Imports_SRT_Balance.Location = New System.Drawing.Point(491, 18)
        Me.POS_Imports_SRT_Balance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Imports_SRT_Balance.Name = "POS_Imports_SRT_Balance"
        Me.POS_Imports_SRT_Balance.Size = New System.Drawing.Size(90, 20)
        Me.POS_Imports_SRT_Balance.TabIndex = 2207
        Me.POS_Imports_SRT_Balance.Text = "BALANCE"
        Me.POS_Imports_SRT_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Imports_SRT_Price
        '
        Me.POS_Imports_SRT_Price.AutoEllipsis = True
        Me.POS_Imports_SRT_Price.BackColor = System.Drawing.Color.Black
        Me.POS_Imports_SRT_Price.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Imports_SRT_Price.ForeColor = System.Drawing.Color.White
        Me.POS_Imports_SRT_Price.Location = New System.Drawing.Point(393, 18)
        Me.POS_Imports_SRT_Price.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Imports_SRT_Price.Name = "POS_Imports_SRT_Price"
        Me.POS_Imports_SRT_Price.Size = New System.Drawing.Size(90, 20)
        Me.POS_Imports_SRT_Price.TabIndex = 2206
        Me.POS_Imports_SRT_Price.Text = "PRICE"
        Me.POS_Imports_SRT_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Import_Icon10
        '
        Me.POS_Import_Icon10.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon10.Location = New System.Drawing.Point(6, 282)
        Me.POS_Import_Icon10.Name = "POS_Import_Icon10"
        Me.POS_Import_Icon10.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon10.TabIndex = 2205
        Me.POS_Import_Icon10.TabStop = False
        '
        'POS_Import_Icon9
        '
        Me.POS_Import_Icon9.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon9.Location = New System.Drawing.Point(6, 256)
        Me.POS_Import_Icon9.Name = "POS_Import_Icon9"
        Me.POS_Import_Icon9.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon9.TabIndex = 2204
        Me.POS_Import_Icon9.TabStop = False
        '
        'POS_Import_Icon8
        '
        Me.POS_Import_Icon8.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon8.Location = New System.Drawing.Point(6, 230)
        Me.POS_Import_Icon8.Name = "POS_Import_Icon8"
        Me.POS_Import_Icon8.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon8.TabIndex = 2203
        Me.POS_Import_Icon8.TabStop = False
        '
        'POS_Import_Icon7
        '
        Me.POS_Import_Icon7.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon7.Location = New System.Drawing.Point(6, 204)
        Me.POS_Import_Icon7.Name = "POS_Import_Icon7"
        Me.POS_Import_Icon7.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon7.TabIndex = 2202
        Me.POS_Import_Icon7.TabStop = False
        '
        'POS_Import_Icon6
        '
        Me.POS_Import_Icon6.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon6.Location = New System.Drawing.Point(6, 178)
        Me.POS_Import_Icon6.Name = "POS_Import_Icon6"
        Me.POS_Import_Icon6.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon6.TabIndex = 2201
        Me.POS_Import_Icon6.TabStop = False
        '
        'POS_Import_Icon5
        '
        Me.POS_Import_Icon5.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon5.Location = New System.Drawing.Point(6, 152)
        Me.POS_Import_Icon5.Name = "POS_Import_Icon5"
        Me.POS_Import_Icon5.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon5.TabIndex = 2200
        Me.POS_Import_Icon5.TabStop = False
        '
        'POS_Import_Icon4
        '
        Me.POS_Import_Icon4.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon4.Location = New System.Drawing.Point(6, 126)
        Me.POS_Import_Icon4.Name = "POS_Import_Icon4"
        Me.POS_Import_Icon4.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon4.TabIndex = 2199
        Me.POS_Import_Icon4.TabStop = False
        '
        'POS_Import_Icon3
        '
        Me.POS_Import_Icon3.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon3.Location = New System.Drawing.Point(6, 100)
        Me.POS_Import_Icon3.Name = "POS_Import_Icon3"
        Me.POS_Import_Icon3.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon3.TabIndex = 2198
        Me.POS_Import_Icon3.TabStop = False
        '
        'POS_Import_Icon2
        '
        Me.POS_Import_Icon2.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon2.Location = New System.Drawing.Point(6, 74)
        Me.POS_Import_Icon2.Name = "POS_Import_Icon2"
        Me.POS_Import_Icon2.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon2.TabIndex = 2197
        Me.POS_Import_Icon2.TabStop = False
        '
        'POS_Import_Icon1
        '
        Me.POS_Import_Icon1.BackColor = System.Drawing.Color.Black
        Me.POS_Import_Icon1.Location = New System.Drawing.Point(6, 48)
        Me.POS_Import_Icon1.Name = "POS_Import_Icon1"
        Me.POS_Import_Icon1.Size = New System.Drawing.Size(20, 20)
        Me.POS_Import_Icon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Import_Icon1.TabIndex = 2196
        Me.POS_Import_Icon1.TabStop = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(6, 38)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(575, 1)
        Me.Label18.TabIndex = 2195
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Imports_TypeIcon
        '
        Me.POS_Imports_TypeIcon.Image = My.Resources.Resources.Commodity_off
        Me.POS_Imports_TypeIcon.Location = New System.Drawing.Point(6, 18)
        Me.POS_Imports_TypeIcon.Name = "POS_Imports_TypeIcon"
        Me.POS_Imports_TypeIcon.Size = New System.Drawing.Size(20, 20)
        Me.POS_Imports_TypeIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Imports_TypeIcon.TabIndex = 2194
        Me.POS_Imports_TypeIcon.TabStop = False
        '
        'POS_Imports_SRT_Stock
        '
        Me.POS_Imports_SRT_Stock.AutoEllipsis = True
        Me.POS_Imports_SRT_Stock.BackColor = System.Drawing.Color.Black
        Me.POS_Imports_SRT_Stock.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Imports_SRT_Stock.ForeColor = System.Drawing.Color.White
        Me.POS_Imports_SRT_Stock.Location = New System.Drawing.Point(295, 18)
        Me.POS_Imports_SRT_Stock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Imports_SRT_Stock.Name = "POS_Imports_SRT_Stock"
        Me.POS_Imports_SRT_Stock.Size = New System.Drawing.Size(90, 20)
        Me.POS_Imports_SRT_Stock.TabIndex = 2193
        Me.POS_Imports_SRT_Stock.Text = "STOCK"
        Me.POS_Imports_SRT_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Imports_SRT_Name
        '
        Me.POS_Imports_SRT_Name.AutoEllipsis = True
        Me.POS_Imports_SRT_Name.BackColor = System.Drawing.Color.Black
        Me.POS_Imports_SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Imports_SRT_Name.ForeColor = System.Drawing.Color.White
        Me.POS_Imports_SRT_Name.Location = New System.Drawing.Point(35, 18)
        Me.POS_Imports_SRT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Imports_SRT_Name.Name = "POS_Imports_SRT_Name"
        Me.POS_Imports_SRT_Name.Size = New System.Drawing.Size(252, 20)
        Me.POS_Imports_SRT_Name.TabIndex = 2192
        Me.POS_Imports_SRT_Name.Text = "COMMODITY"
        Me.POS_Imports_SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Import_Stock10
        '
        Me.POS_Import_Stock10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock10.Location = New System.Drawing.Point(295, 282)
        Me.POS_Import_Stock10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock10.Name = "POS_Import_Stock10"
        Me.POS_Import_Stock10.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock10.TabIndex = 1233
        Me.POS_Import_Stock10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock9
        '
        Me.POS_Import_Stock9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock9.Location = New System.Drawing.Point(295, 256)
        Me.POS_Import_Stock9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock9.Name = "POS_Import_Stock9"
        Me.POS_Import_Stock9.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock9.TabIndex = 1232
        Me.POS_Import_Stock9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock8
        '
        Me.POS_Import_Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock8.Location = New System.Drawing.Point(295, 230)
        Me.POS_Import_Stock8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock8.Name = "POS_Import_Stock8"
        Me.POS_Import_Stock8.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock8.TabIndex = 1231
        Me.POS_Import_Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock7
        '
        Me.POS_Import_Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock7.Location = New System.Drawing.Point(295, 204)
        Me.POS_Import_Stock7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock7.Name = "POS_Import_Stock7"
        Me.POS_Import_Stock7.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock7.TabIndex = 1230
        Me.POS_Import_Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock6
        '
        Me.POS_Import_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock6.Location = New System.Drawing.Point(295, 178)
        Me.POS_Import_Stock6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock6.Name = "POS_Import_Stock6"
        Me.POS_Import_Stock6.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock6.TabIndex = 1228
        Me.POS_Import_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock5
        '
        Me.POS_Import_Stock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock5.Location = New System.Drawing.Point(295, 152)
        Me.POS_Import_Stock5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock5.Name = "POS_Import_Stock5"
        Me.POS_Import_Stock5.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock5.TabIndex = 1227
        Me.POS_Import_Stock5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock4
        '
        Me.POS_Import_Stock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock4.Location = New System.Drawing.Point(295, 126)
        Me.POS_Import_Stock4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock4.Name = "POS_Import_Stock4"
        Me.POS_Import_Stock4.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock4.TabIndex = 1226
        Me.POS_Import_Stock4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock3
        '
        Me.POS_Import_Stock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock3.Location = New System.Drawing.Point(295, 100)
        Me.POS_Import_Stock3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock3.Name = "POS_Import_Stock3"
        Me.POS_Import_Stock3.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock3.TabIndex = 1225
        Me.POS_Import_Stock3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock2
        '
        Me.POS_Import_Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock2.Location = New System.Drawing.Point(295, 74)
        Me.POS_Import_Stock2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock2.Name = "POS_Import_Stock2"
        Me.POS_Import_Stock2.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock2.TabIndex = 1224
        Me.POS_Import_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Stock1
        '
        Me.POS_Import_Stock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Stock1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Stock1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Stock1.Location = New System.Drawing.Point(295, 48)
        Me.POS_Import_Stock1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Stock1.Name = "POS_Import_Stock1"
        Me.POS_Import_Stock1.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Stock1.TabIndex = 1223
        Me.POS_Import_Stock1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Balance10
        '
        Me.POS_Import_Balance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Balance10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Balance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Balance10.Location = New System.Drawing.Point(491, 282)
        Me.POS_Import_Balance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Balance10.Name = "POS_Import_Balance10"
        Me.POS_Import_Balance10.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Balance10.TabIndex = 715
        Me.POS_Import_Balance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Price10
        '
        Me.POS_Import_Price10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Price10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Price10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Price10.Location = New System.Drawing.Point(393, 282)
        Me.POS_Import_Price10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Price10.Name = "POS_Import_Price10"
        Me.POS_Import_Price10.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Price10.TabIndex = 714
        Me.POS_Import_Price10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Balance9
        '
        Me.POS_Import_Balance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Balance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Balance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Balance9.Location = New System.Drawing.Point(491, 256)
        Me.POS_Import_Balance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Balance9.Name = "POS_Import_Balance9"
        Me.POS_Import_Balance9.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Balance9.TabIndex = 712
        Me.POS_Import_Balance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Price9
        '
        Me.POS_Import_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Price9.Location = New System.Drawing.Point(393, 256)
        Me.POS_Import_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Price9.Name = "POS_Import_Price9"
        Me.POS_Import_Price9.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Price9.TabIndex = 711
        Me.POS_Import_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Balance8
        '
        Me.POS_Import_Balance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Balance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Balance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Balance8.Location = New System.Drawing.Point(491, 230)
        Me.POS_Import_Balance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Balance8.Name = "POS_Import_Balance8"
        Me.POS_Import_Balance8.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Balance8.TabIndex = 709
        Me.POS_Import_Balance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Price8
        '
        Me.POS_Import_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Price8.Location = New System.Drawing.Point(393, 230)
        Me.POS_Import_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Price8.Name = "POS_Import_Price8"
        Me.POS_Import_Price8.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Price8.TabIndex = 708
        Me.POS_Import_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Balance7
        '
        Me.POS_Import_Balance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Balance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Balance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Balance7.Location = New System.Drawing.Point(491, 204)
        Me.POS_Import_Balance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Balance7.Name = "POS_Import_Balance7"
        Me.POS_Import_Balance7.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Balance7.TabIndex = 706
        Me.POS_Import_Balance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Import_Price7
        '
        Me.POS_Import_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Import_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Import_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Import_Price7.Location = New System.Drawing.Point(393, 204)
        Me.POS_Import_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Import_Price7.Name = "POS_Import_Price7"
        Me.POS_Import_Price7.Size = New System.Drawing.Size(90, 20)
        Me.POS_Import_Price7.TabIndex = 705
        Me.POS_Import_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    End Sub

End Class
