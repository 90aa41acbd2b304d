Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Me.Clear_SSF_FactionState_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_FactionState_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_FactionState_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_FactionState_WD0.Location = New System.Drawing.Point(359, 232)
        Me.Clear_SSF_FactionState_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_FactionState_WD0.Name = "Clear_SSF_FactionState_WD0"
        Me.Clear_SSF_FactionState_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_FactionState_WD0.TabIndex = 2104
        Me.Clear_SSF_FactionState_WD0.Text = "r"
        Me.Clear_SSF_FactionState_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_FactionState
        '
        Me.Value_SSF_FactionState.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_FactionState.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_FactionState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_FactionState.Location = New System.Drawing.Point(11, 231)
        Me.Value_SSF_FactionState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_FactionState.Name = "Value_SSF_FactionState"
        Me.Value_SSF_FactionState.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_FactionState.TabIndex = 2103
        Me.Value_SSF_FactionState.Text = "SELECT STATE"
        Me.Value_SSF_FactionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_FactionState
        '
        Me.TXT_SSF_FactionState.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_FactionState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_FactionState.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_FactionState.Location = New System.Drawing.Point(11, 212)
        Me.TXT_SSF_FactionState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_FactionState.Name = "TXT_SSF_FactionState"
        Me.TXT_SSF_FactionState.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_FactionState.TabIndex = 2102
        Me.TXT_SSF_FactionState.Text = "CONTROLLING FACTION STATE"
        Me.TXT_SSF_FactionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(9, 251)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(344, 1)
        Me.Label29.TabIndex = 2105
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_Faction_WD0
        '
        Me.Clear_SSF_Faction_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_Faction_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_Faction_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_Faction_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_Faction_WD0.Location = New System.Drawing.Point(359, 182)
        Me.Clear_SSF_Faction_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_Faction_WD0.Name = "Clear_SSF_Faction_WD0"
        Me.Clear_SSF_Faction_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_Faction_WD0.TabIndex = 2100
        Me.Clear_SSF_Faction_WD0.Text = "r"
        Me.Clear_SSF_Faction_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_Faction
        '
        Me.Value_SSF_Faction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_Faction.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_Faction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_Faction.Location = New System.Drawing.Point(11, 181)
        Me.Value_SSF_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_Faction.Name = "Value_SSF_Faction"
        Me.Value_SSF_Faction.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_Faction.TabIndex = 2099
        Me.Value_SSF_Faction.Text = "ENTER NAME"
        Me.Value_SSF_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_Faction
        '
        Me.TXT_SSF_Faction.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_Faction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_Faction.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_Faction.Location = New System.Drawing.Point(11, 162)
        Me.TXT_SSF_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_Faction.Name = "TXT_SSF_Faction"
        Me.TXT_SSF_Faction.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_Faction.TabIndex = 2098
        Me.TXT_SSF_Faction.Text = "CONTROLLING FACTION NAME"
        Me.TXT_SSF_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(9, 201)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(344, 1)
        Me.Label25.TabIndex = 2101
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_StarClass_WD0
        '
        Me.Clear_SSF_StarClass_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_StarClass_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_StarClass_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_StarClass_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_StarClass_WD0.Location = New System.Drawing.Point(359, 132)
        Me.Clear_SSF_StarClass_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_StarClass_WD0.Name = "Clear_SSF_StarClass_WD0"
        Me.Clear_SSF_StarClass_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_StarClass_WD0.TabIndex = 2096
        Me.Clear_SSF_StarClass_WD0.Text = "r"
        Me.Clear_SSF_StarClass_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_StarClass
        '
        Me.Value_SSF_StarClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_StarClass.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_StarClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_StarClass.Location = New System.Drawing.Point(11, 131)
        Me.Value_SSF_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_StarClass.Name = "Value_SSF_StarClass"
        Me.Value_SSF_StarClass.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_StarClass.TabIndex = 2095
        Me.Value_SSF_StarClass.Text = "SELECT CLASS"
        Me.Value_SSF_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_StarClass
        '
        Me.TXT_SSF_StarClass.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_StarClass.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_StarClass.Location = New System.Drawing.Point(11, 112)
        Me.TXT_SSF_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_StarClass.Name = "TXT_SSF_StarClass"
        Me.TXT_SSF_StarClass.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_StarClass.TabIndex = 2094
        Me.TXT_SSF_StarClass.Text = "PRIMARY STAR CLASS"
        Me.TXT_SSF_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(9, 151)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(344, 1)
        Me.Label21.TabIndex = 2097
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SSF_SystemState_WD0
        '
        Me.Clear_SSF_SystemState_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_SystemState_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_SystemState_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_SystemState_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_SystemState_WD0.Location = New System.Drawing.Point(359, 82)
        Me.Clear_SSF_SystemState_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_SystemState_WD0.Name = "Clear_SSF_SystemState_WD0"
        Me.Clear_SSF_SystemState_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_SystemState_WD0.TabIndex = 2091
        Me.Clear_SSF_SystemState_WD0.Text = "r"
        Me.Clear_SSF_SystemState_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_SystemState
        '
        Me.Value_SSF_SystemState.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_SystemState.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_SystemState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_SystemState.Location = New System.Drawing.Point(11, 81)
        Me.Value_SSF_SystemState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_SystemState.Name = "Value_SSF_SystemState"
        Me.Value_SSF_SystemState.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_SystemState.TabIndex = 2090
        Me.Value_SSF_SystemState.Text = "SELECT STATUS"
        Me.Value_SSF_SystemState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_SystemState
        '
        Me.TXT_SSF_SystemState.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_SystemState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_SystemState.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_SystemState.Location = New System.Drawing.Point(11, 62)
        Me.TXT_SSF_SystemState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_SystemState.Name = "TXT_SSF_SystemState"
        Me.TXT_SSF_SystemState.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_SystemState.TabIndex = 2089
        Me.TXT_SSF_SystemState.Text = "EXPLORATION STATUS"
        Me.TXT_SSF_SystemState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(9, 101)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(344, 1)
        Me.Label16.TabIndex = 2092
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_FilterSystem
        '
        Me.TB_FilterSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_FilterSystem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_FilterSystem.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_FilterSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_FilterSystem.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TB_FilterSystem.Location = New System.Drawing.Point(196, 13)
        Me.TB_FilterSystem.Multiline = True
        Me.TB_FilterSystem.Name = "TB_FilterSystem"
        Me.TB_FilterSystem.Size = New System.Drawing.Size(157, 20)
        Me.TB_FilterSystem.TabIndex = 2088
        Me.TB_FilterSystem.Text = "123 AVX"
        '
        'Clear_SSF_StarName_WD0
        '
        Me.Clear_SSF_StarName_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SSF_StarName_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SSF_StarName_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SSF_StarName_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SSF_StarName_WD0.Location = New System.Drawing.Point(359, 32)
        Me.Clear_SSF_StarName_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SSF_StarName_WD0.Name = "Clear_SSF_StarName_WD0"
        Me.Clear_SSF_StarName_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SSF_StarName_WD0.TabIndex = 2084
        Me.Clear_SSF_StarName_WD0.Text = "r"
        Me.Clear_SSF_StarName_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SSF_StarName
        '
        Me.Value_SSF_StarName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SSF_StarName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SSF_StarName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SSF_StarName.Location = New System.Drawing.Point(11, 31)
        Me.Value_SSF_StarName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SSF_StarName.Name = "Value_SSF_StarName"
        Me.Value_SSF_StarName.Size = New System.Drawing.Size(342, 20)
        Me.Value_SSF_StarName.TabIndex = 2084
        Me.Value_SSF_StarName.Text = "ENTER NAME"
        Me.Value_SSF_StarName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SSF_StarName
        '
        Me.TXT_SSF_StarName.BackColor = System.Drawing.Color.Black
        Me.TXT_SSF_StarName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SSF_StarName.ForeColor = System.Drawing.Color.White
        Me.TXT_SSF_StarName.Location = New System.Drawing.Point(11, 12)
        Me.TXT_SSF_StarName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SSF_StarName.Name = "TXT_SSF_StarName"
        Me.TXT_SSF_StarName.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SSF_StarName.TabIndex = 2084
        Me.TXT_SSF_StarName.Text = "STAR SYSTEM NAME"
        Me.TXT_SSF_StarName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(9, 51)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(344, 1)
        Me.Label7.TabIndex = 2086
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 12)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(4, 40)
        Me.Label4.TabIndex = 2084
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Highlight
        '
        Me.SS_Highlight.AutoEllipsis = True
        Me.SS_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Highlight.ForeColor = System.Drawing.Color.Black
        Me.SS_Highlight.Location = New System.Drawing.Point(31, 44)
        Me.SS_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Highlight.Name = "SS_Highlight"
        Me.SS_Highlight.Size = New System.Drawing.Size(1125, 26)
        Me.SS_Highlight.TabIndex = 1218
        Me.SS_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName1
        '
        Me.SS_StarName1.AutoEllipsis = True
        Me.SS_StarName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName1.Location = New System.Drawing.Point(34, 47)
        Me.SS_StarName1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName1.Name = "SS_StarName1"
        Me.SS_StarName1.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName1.TabIndex = 54
        Me.SS_StarName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName2
        '
        Me.SS_StarName2.AutoEllipsis = True
        Me.SS_StarName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName2.Location = New System.Drawing.Point(34, 73)
        Me.SS_StarName2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName2.Name = "SS_StarName2"
        Me.SS_StarName2.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName2.TabIndex = 54
        Me.SS_StarName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName3
        '
        Me.SS_StarName3.AutoEllipsis = True
        Me.SS_StarName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName3.Location = New System.Drawing.Point(34, 99)
        Me.SS_StarName3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName3.Name = "SS_StarName3"
        Me.SS_StarName3.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName3.TabIndex = 56
        Me.SS_StarName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName4
        '
        Me.SS_StarName4.AutoEllipsis = True
        Me.SS_StarName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName4.Location = New System.Drawing.Point(34, 125)
        Me.SS_StarName4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName4.Name = "SS_StarName4"
        Me.SS_StarName4.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName4.TabIndex = 58
        Me.SS_StarName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName5
        '
        Me.SS_StarName5.AutoEllipsis = True
        Me.SS_StarName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName5.Location = New System.Drawing.Point(34, 151)
        Me.SS_StarName5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName5.Name = "SS_StarName5"
        Me.SS_StarName5.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName5.TabIndex = 59
        Me.SS_StarName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName6
        '
        Me.SS_StarName6.AutoEllipsis = True
        Me.SS_StarName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName6.Location = New System.Drawing.Point(34, 177)
        Me.SS_StarName6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName6.Name = "SS_StarName6"
        Me.SS_StarName6.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName6.TabIndex = 62
        Me.SS_StarName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName7
        '
        Me.SS_StarName7.AutoEllipsis = True
        Me.SS_StarName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName7.Location = New System.Drawing.Point(34, 203)
        Me.SS_StarName7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName7.Name = "SS_StarName7"
        Me.SS_StarName7.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName7.TabIndex = 64
        Me.SS_StarName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName8
        '
        Me.SS_StarName8.AutoEllipsis = True
        Me.SS_StarName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName8.Location = New System.Drawing.Point(34, 229)
        Me.SS_StarName8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName8.Name = "SS_StarName8"
        Me.SS_StarName8.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName8.TabIndex = 65
        Me.SS_StarName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName9
        '
        Me.SS_StarName9.AutoEllipsis = True
        Me.SS_StarName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName9.Location = New System.Drawing.Point(34, 255)
        Me.SS_StarName9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName9.Name = "SS_StarName9"
        Me.SS_StarName9.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName9.TabIndex = 68
        Me.SS_StarName9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarName10
        '
        Me.SS_StarName10.AutoEllipsis = True
        Me.SS_StarName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarName10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarName10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarName10.Location = New System.Drawing.Point(34, 281)
        Me.SS_StarName10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarName10.Name = "SS_StarName10"
        Me.SS_StarName10.Size = New System.Drawing.Size(277, 20)
        Me.SS_StarName10.TabIndex = 161
        Me.SS_StarName10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_StarClass1
        '
        Me.SS_StarClass1.AutoEllipsis = True
        Me.SS_StarClass1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass1.Location = New System.Drawing.Point(425, 47)
        Me.SS_StarClass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass1.Name = "SS_StarClass1"
        Me.SS_StarClass1.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass1.TabIndex = 71
        Me.SS_StarClass1.Text = "NEUTRON"
        Me.SS_StarClass1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass2
        '
        Me.SS_StarClass2.AutoEllipsis = True
        Me.SS_StarClass2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass2.Location = New System.Drawing.Point(425, 73)
        Me.SS_StarClass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass2.Name = "SS_StarClass2"
        Me.SS_StarClass2.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass2.TabIndex = 70
        Me.SS_StarClass2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass3
        '
        Me.SS_StarClass3.AutoEllipsis = True
        Me.SS_StarClass3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass3.Location = New System.Drawing.Point(425, 99)
        Me.SS_StarClass3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass3.Name = "SS_StarClass3"
        Me.SS_StarClass3.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass3.TabIndex = 72
        Me.SS_StarClass3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass4
        '
        Me.SS_StarClass4.AutoEllipsis = True
        Me.SS_StarClass4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass4.Location = New System.Drawing.Point(425, 125)
        Me.SS_StarClass4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass4.Name = "SS_StarClass4"
        Me.SS_StarClass4.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass4.TabIndex = 73
        Me.SS_StarClass4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass5
        '
        Me.SS_StarClass5.AutoEllipsis = True
        Me.SS_StarClass5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass5.Location = New System.Drawing.Point(425, 151)
        Me.SS_StarClass5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass5.Name = "SS_StarClass5"
        Me.SS_StarClass5.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass5.TabIndex = 74
        Me.SS_StarClass5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass6
        '
        Me.SS_StarClass6.AutoEllipsis = True
        Me.SS_StarClass6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass6.Location = New System.Drawing.Point(425, 177)
        Me.SS_StarClass6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass6.Name = "SS_StarClass6"
        Me.SS_StarClass6.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass6.TabIndex = 75
        Me.SS_StarClass6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass7
        '
        Me.SS_StarClass7.AutoEllipsis = True
        Me.SS_StarClass7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass7.Location = New System.Drawing.Point(425, 203)
        Me.SS_StarClass7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass7.Name = "SS_StarClass7"
        Me.SS_StarClass7.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass7.TabIndex = 76
        Me.SS_StarClass7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass8
        '
        Me.SS_StarClass8.AutoEllipsis = True
        Me.SS_StarClass8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass8.Location = New System.Drawing.Point(425, 229)
        Me.SS_StarClass8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass8.Name = "SS_StarClass8"
        Me.SS_StarClass8.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass8.TabIndex = 77
        Me.SS_StarClass8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_StarClass9
        '
        Me.SS_StarClass9.AutoEllipsis = True
        Me.SS_StarClass9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass9.Location = New System.Drawing.Point(425, 255)
        Me.SS_StarClass9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass9.Name = "SS_StarClass9"
        Me.SS_StarClass9.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass9.TabIndex = 78
        Me.SS_StarClass9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore1
        '
        Me.SS_Explore1.AutoEllipsis = True
        Me.SS_Explore1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore1.Location = New System.Drawing.Point(319, 47)
        Me.SS_Explore1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore1.Name = "SS_Explore1"
        Me.SS_Explore1.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore1.TabIndex = 101
        Me.SS_Explore1.Text = "EXPLORED"
        Me.SS_Explore1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore2
        '
        Me.SS_Explore2.AutoEllipsis = True
        Me.SS_Explore2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore2.Location = New System.Drawing.Point(319, 73)
        Me.SS_Explore2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore2.Name = "SS_Explore2"
        Me.SS_Explore2.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore2.TabIndex = 100
        Me.SS_Explore2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore3
        '
        Me.SS_Explore3.AutoEllipsis = True
        Me.SS_Explore3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore3.Location = New System.Drawing.Point(319, 99)
        Me.SS_Explore3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore3.Name = "SS_Explore3"
        Me.SS_Explore3.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore3.TabIndex = 102
        Me.SS_Explore3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore4
        '
        Me.SS_Explore4.AutoEllipsis = True
        Me.SS_Explore4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore4.Location = New System.Drawing.Point(319, 125)
        Me.SS_Explore4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore4.Name = "SS_Explore4"
        Me.SS_Explore4.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore4.TabIndex = 103
        Me.SS_Explore4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore5
        '
        Me.SS_Explore5.AutoEllipsis = True
        Me.SS_Explore5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore5.Location = New System.Drawing.Point(319, 151)
        Me.SS_Explore5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore5.Name = "SS_Explore5"
        Me.SS_Explore5.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore5.TabIndex = 104
        Me.SS_Explore5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore6
        '
        Me.SS_Explore6.AutoEllipsis = True
        Me.SS_Explore6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore6.Location = New System.Drawing.Point(319, 177)
        Me.SS_Explore6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore6.Name = "SS_Explore6"
        Me.SS_Explore6.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore6.TabIndex = 105
        Me.SS_Explore6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore7
        '
        Me.SS_Explore7.AutoEllipsis = True
        Me.SS_Explore7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore7.Location = New System.Drawing.Point(319, 203)
        Me.SS_Explore7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore7.Name = "SS_Explore7"
        Me.SS_Explore7.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore7.TabIndex = 106
        Me.SS_Explore7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore8
        '
        Me.SS_Explore8.AutoEllipsis = True
        Me.SS_Explore8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore8.Location = New System.Drawing.Point(319, 229)
        Me.SS_Explore8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore8.Name = "SS_Explore8"
        Me.SS_Explore8.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore8.TabIndex = 107
        Me.SS_Explore8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore9
        '
        Me.SS_Explore9.AutoEllipsis = True
        Me.SS_Explore9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore9.Location = New System.Drawing.Point(319, 255)
        Me.SS_Explore9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore9.Name = "SS_Explore9"
        Me.SS_Explore9.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore9.TabIndex = 108
        Me.SS_Explore9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Distance1
        '
        Me.SS_Distance1.AutoEllipsis = True
        Me.SS_Distance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance1.Location = New System.Drawing.Point(1075, 47)
        Me.SS_Distance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance1.Name = "SS_Distance1"
        Me.SS_Distance1.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance1.TabIndex = 121
        Me.SS_Distance1.Text = "888.88 LY"
        Me.SS_Distance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Distance2
        '
        Me.SS_Distance2.AutoEllipsis = True
        Me.SS_Distance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance2.Location = New System.Drawing.Point(1075, 73)
        Me.SS_Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance2.Name = "SS_Distance2"
        Me.SS_Distance2.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance2.TabIndex = 120
        Me.SS_Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Distance3
        '
        Me.SS_Distance3.AutoEllipsis = True
        Me.SS_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance3.Location = New System.Drawing.Point(1075, 99)
        Me.SS_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance3.Name = "SS_Distance3"
        Me.SS_Distance3.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance3.TabIndex = 122
        Me.SS_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Distance4
        '
        Me.SS_Distance4.AutoEllipsis = True
        Me.SS_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance4.Location = New System.Drawing.Point(1075, 125)
        Me.SS_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance4.Name = "SS_Distance4"
        Me.SS_Distance4.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance4.TabIndex = 123
        Me.SS_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Distance5
        '
        Me.SS_Distance5.AutoEllipsis = True
        Me.SS_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance5.Location = New System.Drawing.Point(1075, 151)
        Me.SS_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance5.Name = "SS_Distance5"
        Me.SS_Distance5.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance5.TabIndex = 124
        Me.SS_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Distance6
        '
        Me.SS_Distance6.AutoEllipsis = True
        Me.SS_Distance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance6.Location = New System.Drawing.Point(1075, 177)
        Me.SS_Distance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance6.Name = "SS_Distance6"
        Me.SS_Distance6.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance6.TabIndex = 125
        Me.SS_Distance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Distance7
        '
        Me.SS_Distance7.AutoEllipsis = True
        Me.SS_Distance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance7.Location = New System.Drawing.Point(1075, 203)
        Me.SS_Distance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance7.Name = "SS_Distance7"
        Me.SS_Distance7.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance7.TabIndex = 126
        Me.SS_Distance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Distance8
        '
        Me.SS_Distance8.AutoEllipsis = True
        Me.SS_Distance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance8.Location = New System.Drawing.Point(1075, 229)
        Me.SS_Distance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance8.Name = "SS_Distance8"
        Me.SS_Distance8.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance8.TabIndex = 127
        Me.SS_Distance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Distance9
        '
        Me.SS_Distance9.AutoEllipsis = True
        Me.SS_Distance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance9.Location = New System.Drawing.Point(1075, 255)
        Me.SS_Distance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance9.Name = "SS_Distance9"
        Me.SS_Distance9.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance9.TabIndex = 128
        Me.SS_Distance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Visits1
        '
        Me.SS_Visits1.AutoEllipsis = True
        Me.SS_Visits1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits1.Location = New System.Drawing.Point(1014, 47)
        Me.SS_Visits1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits1.Name = "SS_Visits1"
        Me.SS_Visits1.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits1.TabIndex = 131
        Me.SS_Visits1.Text = "8.888"
        Me.SS_Visits1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits2
        '
        Me.SS_Visits2.AutoEllipsis = True
        Me.SS_Visits2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits2.Location = New System.Drawing.Point(1014, 73)
        Me.SS_Visits2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits2.Name = "SS_Visits2"
        Me.SS_Visits2.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits2.TabIndex = 130
        Me.SS_Visits2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits3
        '
        Me.SS_Visits3.AutoEllipsis = True
        Me.SS_Visits3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits3.Location = New System.Drawing.Point(1014, 99)
        Me.SS_Visits3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits3.Name = "SS_Visits3"
        Me.SS_Visits3.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits3.TabIndex = 132
        Me.SS_Visits3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits4
        '
        Me.SS_Visits4.AutoEllipsis = True
        Me.SS_Visits4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits4.Location = New System.Drawing.Point(1014, 125)
        Me.SS_Visits4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits4.Name = "SS_Visits4"
        Me.SS_Visits4.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits4.TabIndex = 133
        Me.SS_Visits4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits5
        '
        Me.SS_Visits5.AutoEllipsis = True
        Me.SS_Visits5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits5.Location = New System.Drawing.Point(1014, 151)
        Me.SS_Visits5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits5.Name = "SS_Visits5"
        Me.SS_Visits5.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits5.TabIndex = 134
        Me.SS_Visits5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits6
        '
        Me.SS_Visits6.AutoEllipsis = True
        Me.SS_Visits6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits6.Location = New System.Drawing.Point(1014, 177)
        Me.SS_Visits6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits6.Name = "SS_Visits6"
        Me.SS_Visits6.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits6.TabIndex = 135
        Me.SS_Visits6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits7
        '
        Me.SS_Visits7.AutoEllipsis = True
        Me.SS_Visits7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits7.Location = New System.Drawing.Point(1014, 203)
        Me.SS_Visits7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits7.Name = "SS_Visits7"
        Me.SS_Visits7.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits7.TabIndex = 136
        Me.SS_Visits7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits8
        '
        Me.SS_Visits8.AutoEllipsis = True
        Me.SS_Visits8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits8.Location = New System.Drawing.Point(1014, 229)
        Me.SS_Visits8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits8.Name = "SS_Visits8"
        Me.SS_Visits8.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits8.TabIndex = 137
        Me.SS_Visits8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Visits9
        '
        Me.SS_Visits9.AutoEllipsis = True
        Me.SS_Visits9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits9.Location = New System.Drawing.Point(1014, 255)
        Me.SS_Visits9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits9.Name = "SS_Visits9"
        Me.SS_Visits9.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits9.TabIndex = 138
        Me.SS_Visits9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_StarSystems
        '
        Me.SB_StarSystems.LargeChange = 1
        Me.SB_StarSystems.Location = New System.Drawing.Point(1160, 47)
        Me.SB_StarSystems.Name = "SB_StarSystems"
        Me.SB_StarSystems.Size = New System.Drawing.Size(20, 282)
        Me.SB_StarSystems.TabIndex = 160
        '
        'SS_StarClass10
        '
        Me.SS_StarClass10.AutoEllipsis = True
        Me.SS_StarClass10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_StarClass10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_StarClass10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_StarClass10.Location = New System.Drawing.Point(425, 281)
        Me.SS_StarClass10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_StarClass10.Name = "SS_StarClass10"
        Me.SS_StarClass10.Size = New System.Drawing.Size(120, 20)
        Me.SS_StarClass10.TabIndex = 162
        Me.SS_StarClass10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Explore10
        '
        Me.SS_Explore10.AutoEllipsis = True
        Me.SS_Explore10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Explore10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Explore10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Explore10.Location = New System.Drawing.Point(319, 281)
        Me.SS_Explore10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Explore10.Name = "SS_Explore10"
        Me.SS_Explore10.Size = New System.Drawing.Size(98, 20)
        Me.SS_Explore10.TabIndex = 165
        Me.SS_Explore10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_Distance10
        '
        Me.SS_Distance10.AutoEllipsis = True
        Me.SS_Distance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Distance10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Distance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Distance10.Location = New System.Drawing.Point(1075, 281)
        Me.SS_Distance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Distance10.Name = "SS_Distance10"
        Me.SS_Distance10.Size = New System.Drawing.Size(78, 20)
        Me.SS_Distance10.TabIndex = 167
        Me.SS_Distance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SS_Visits10
        '
        Me.SS_Visits10.AutoEllipsis = True
        Me.SS_Visits10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SS_Visits10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Visits10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Visits10.Location = New System.Drawing.Point(1014, 281)
        Me.SS_Visits10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Visits10.Name = "SS_Visits10"
        Me.SS_Visits10.Size = New System.Drawing.Size(53, 20)
        Me.SS_Visits10.TabIndex = 168
        Me.SS_Visits10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_SS_StarName
        '
        Me.SRT_SS_StarName.AutoEllipsis = True
        Me.SRT_SS_StarName.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_StarName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_StarName.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_StarName.Location = New System.Drawing.Point(34, 18)
        Me.SRT_SS_StarName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_StarName.Name = "SRT_SS_StarName"
        Me.SRT_SS_StarName.Size = New System.Drawing.Size(277, 20)
        Me.SRT_SS_StarName.TabIndex = 2084
        Me.SRT_SS_StarName.Text = "STAR SYSTEM NAME"
        Me.SRT_SS_StarName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_SS_Exploration
        '
        Me.SRT_SS_Exploration.AutoEllipsis = True
        Me.SRT_SS_Exploration.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Exploration.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Exploration.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Exploration.Location = New System.Drawing.Point(319, 18)
        Me.SRT_SS_Exploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Exploration.Name = "SRT_SS_Exploration"
        Me.SRT_SS_Exploration.Size = New System.Drawing.Size(98, 20)
        Me.SRT_SS_Exploration.TabIndex = 2086
        Me.SRT_SS_Exploration.Text = "EXPLORATION"
    End Sub

End Class
