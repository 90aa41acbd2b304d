Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Cartography))
        Me.CBX_FLT_HasLandables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CBX_FLT_HasLandables.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBX_FLT_HasLandables.ForeColor = System.Drawing.Color.Black
        Me.CBX_FLT_HasLandables.Location = New System.Drawing.Point(9, 364)
        Me.CBX_FLT_HasLandables.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CBX_FLT_HasLandables.Name = "CBX_FLT_HasLandables"
        Me.CBX_FLT_HasLandables.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBX_FLT_HasLandables.Size = New System.Drawing.Size(14, 14)
        Me.CBX_FLT_HasLandables.TabIndex = 2204
        Me.CBX_FLT_HasLandables.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Filter
        '
        Me.TB_Filter.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_Filter.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Filter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_Filter.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Filter.ForeColor = System.Drawing.Color.White
        Me.TB_Filter.Location = New System.Drawing.Point(141, 6)
        Me.TB_Filter.Multiline = True
        Me.TB_Filter.Name = "TB_Filter"
        Me.TB_Filter.Size = New System.Drawing.Size(235, 19)
        Me.TB_Filter.TabIndex = 1205
        Me.TB_Filter.TabStop = False
        Me.TB_Filter.Text = "TB_FILTER"
        '
        'LB_Filter
        '
        Me.LB_Filter.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LB_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Filter.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Filter.ForeColor = System.Drawing.Color.White
        Me.LB_Filter.FormattingEnabled = True
        Me.LB_Filter.ItemHeight = 20
        Me.LB_Filter.Location = New System.Drawing.Point(134, 52)
        Me.LB_Filter.Name = "LB_Filter"
        Me.LB_Filter.Size = New System.Drawing.Size(242, 22)
        Me.LB_Filter.TabIndex = 1775
        '
        'Clear_FLT_RingType
        '
        Me.Clear_FLT_RingType.BackColor = System.Drawing.Color.Black
        Me.Clear_FLT_RingType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_FLT_RingType.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clear_FLT_RingType.Image = CType(resources.GetObject("Clear_FLT_RingType.Image"), System.Drawing.Image)
        Me.Clear_FLT_RingType.Location = New System.Drawing.Point(350, 329)
        Me.Clear_FLT_RingType.Name = "Clear_FLT_RingType"
        Me.Clear_FLT_RingType.Size = New System.Drawing.Size(26, 19)
        Me.Clear_FLT_RingType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Clear_FLT_RingType.TabIndex = 2201
        Me.Clear_FLT_RingType.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(3, 309)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(4, 40)
        Me.Label12.TabIndex = 2200
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_RingType
        '
        Me.Value_FLT_RingType.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FLT_RingType.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_RingType.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_RingType.Location = New System.Drawing.Point(8, 328)
        Me.Value_FLT_RingType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_RingType.Name = "Value_FLT_RingType"
        Me.Value_FLT_RingType.Size = New System.Drawing.Size(338, 20)
        Me.Value_FLT_RingType.TabIndex = 2198
        Me.Value_FLT_RingType.Text = "SELECT TYPE"
        Me.Value_FLT_RingType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FLT_RingType
        '
        Me.TXT_FLT_RingType.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_RingType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_RingType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_RingType.Location = New System.Drawing.Point(8, 309)
        Me.TXT_FLT_RingType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_RingType.Name = "TXT_FLT_RingType"
        Me.TXT_FLT_RingType.Size = New System.Drawing.Size(372, 18)
        Me.TXT_FLT_RingType.TabIndex = 2197
        Me.TXT_FLT_RingType.Text = "RING TYPE"
        Me.TXT_FLT_RingType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(6, 348)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(340, 1)
        Me.Label19.TabIndex = 2199
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_FLT_ReserveLevel
        '
        Me.Clear_FLT_ReserveLevel.BackColor = System.Drawing.Color.Black
        Me.Clear_FLT_ReserveLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_FLT_ReserveLevel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clear_FLT_ReserveLevel.Image = CType(resources.GetObject("Clear_FLT_ReserveLevel.Image"), System.Drawing.Image)
        Me.Clear_FLT_ReserveLevel.Location = New System.Drawing.Point(350, 279)
        Me.Clear_FLT_ReserveLevel.Name = "Clear_FLT_ReserveLevel"
        Me.Clear_FLT_ReserveLevel.Size = New System.Drawing.Size(26, 19)
        Me.Clear_FLT_ReserveLevel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Clear_FLT_ReserveLevel.TabIndex = 2196
        Me.Clear_FLT_ReserveLevel.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 259)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(4, 40)
        Me.Label8.TabIndex = 2195
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_ReserveLevel
        '
        Me.Value_FLT_ReserveLevel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FLT_ReserveLevel.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_ReserveLevel.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_ReserveLevel.Location = New System.Drawing.Point(8, 278)
        Me.Value_FLT_ReserveLevel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_ReserveLevel.Name = "Value_FLT_ReserveLevel"
        Me.Value_FLT_ReserveLevel.Size = New System.Drawing.Size(338, 20)
        Me.Value_FLT_ReserveLevel.TabIndex = 2193
        Me.Value_FLT_ReserveLevel.Text = "SELECT LEVEL"
        Me.Value_FLT_ReserveLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FLT_ReserveLevel
        '
        Me.TXT_FLT_ReserveLevel.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_ReserveLevel.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_ReserveLevel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_ReserveLevel.Location = New System.Drawing.Point(8, 259)
        Me.TXT_FLT_ReserveLevel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_ReserveLevel.Name = "TXT_FLT_ReserveLevel"
        Me.TXT_FLT_ReserveLevel.Size = New System.Drawing.Size(372, 18)
        Me.TXT_FLT_ReserveLevel.TabIndex = 2192
        Me.TXT_FLT_ReserveLevel.Text = "RING RESERVE LEVEL"
        Me.TXT_FLT_ReserveLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(6, 298)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(340, 1)
        Me.Label11.TabIndex = 2194
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_FLT_Composition
        '
        Me.Clear_FLT_Composition.BackColor = System.Drawing.Color.Black
        Me.Clear_FLT_Composition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_FLT_Composition.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clear_FLT_Composition.Image = CType(resources.GetObject("Clear_FLT_Composition.Image"), System.Drawing.Image)
        Me.Clear_FLT_Composition.Location = New System.Drawing.Point(350, 229)
        Me.Clear_FLT_Composition.Name = "Clear_FLT_Composition"
        Me.Clear_FLT_Composition.Size = New System.Drawing.Size(26, 19)
        Me.Clear_FLT_Composition.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Clear_FLT_Composition.TabIndex = 2191
        Me.Clear_FLT_Composition.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(3, 209)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(4, 40)
        Me.Label2.TabIndex = 2190
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_Composition
        '
        Me.Value_FLT_Composition.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FLT_Composition.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_Composition.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_Composition.Location = New System.Drawing.Point(8, 228)
        Me.Value_FLT_Composition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_Composition.Name = "Value_FLT_Composition"
        Me.Value_FLT_Composition.Size = New System.Drawing.Size(338, 20)
        Me.Value_FLT_Composition.TabIndex = 2188
        Me.Value_FLT_Composition.Text = "SELECT ELEMENT"
        Me.Value_FLT_Composition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FLT_Composition
        '
        Me.TXT_FLT_Composition.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_Composition.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_Composition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_Composition.Location = New System.Drawing.Point(8, 209)
        Me.TXT_FLT_Composition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_Composition.Name = "TXT_FLT_Composition"
        Me.TXT_FLT_Composition.Size = New System.Drawing.Size(372, 18)
        Me.TXT_FLT_Composition.TabIndex = 2187
        Me.TXT_FLT_Composition.Text = "PLANET COMPOSITION"
        Me.TXT_FLT_Composition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(6, 248)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(340, 1)
        Me.Label7.TabIndex = 2189
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_FLT_StarClass
        '
        Me.Clear_FLT_StarClass.BackColor = System.Drawing.Color.Black
        Me.Clear_FLT_StarClass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_FLT_StarClass.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clear_FLT_StarClass.Image = CType(resources.GetObject("Clear_FLT_StarClass.Image"), System.Drawing.Image)
        Me.Clear_FLT_StarClass.Location = New System.Drawing.Point(350, 129)
        Me.Clear_FLT_StarClass.Name = "Clear_FLT_StarClass"
        Me.Clear_FLT_StarClass.Size = New System.Drawing.Size(26, 19)
        Me.Clear_FLT_StarClass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Clear_FLT_StarClass.TabIndex = 2186
        Me.Clear_FLT_StarClass.TabStop = False
        '
        'Clear_FLT_SystemState
        '
        Me.Clear_FLT_SystemState.BackColor = System.Drawing.Color.Black
        Me.Clear_FLT_SystemState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_FLT_SystemState.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clear_FLT_SystemState.Image = CType(resources.GetObject("Clear_FLT_SystemState.Image"), System.Drawing.Image)
        Me.Clear_FLT_SystemState.Location = New System.Drawing.Point(350, 79)
        Me.Clear_FLT_SystemState.Name = "Clear_FLT_SystemState"
        Me.Clear_FLT_SystemState.Size = New System.Drawing.Size(26, 19)
        Me.Clear_FLT_SystemState.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Clear_FLT_SystemState.TabIndex = 2185
        Me.Clear_FLT_SystemState.TabStop = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(3, 109)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(4, 40)
        Me.Label31.TabIndex = 2183
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(3, 59)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(4, 40)
        Me.Label30.TabIndex = 2182
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_StarClass
        '
        Me.Value_FLT_StarClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FLT_StarClass.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_StarClass.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_StarClass.Location = New System.Drawing.Point(8, 128)
        Me.Value_FLT_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_StarClass.Name = "Value_FLT_StarClass"
        Me.Value_FLT_StarClass.Size = New System.Drawing.Size(338, 20)
        Me.Value_FLT_StarClass.TabIndex = 2178
        Me.Value_FLT_StarClass.Text = "SELECT CLASS"
        Me.Value_FLT_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FLT_StarClass
        '
        Me.TXT_FLT_StarClass.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_StarClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_StarClass.Location = New System.Drawing.Point(8, 109)
        Me.TXT_FLT_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_StarClass.Name = "TXT_FLT_StarClass"
        Me.TXT_FLT_StarClass.Size = New System.Drawing.Size(372, 18)
        Me.TXT_FLT_StarClass.TabIndex = 2177
        Me.TXT_FLT_StarClass.Text = "STAR CLASS"
        Me.TXT_FLT_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(6, 148)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(340, 1)
        Me.Label21.TabIndex = 2180
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_SystemState
        '
        Me.Value_FLT_SystemState.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FLT_SystemState.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_SystemState.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_SystemState.Location = New System.Drawing.Point(8, 78)
        Me.Value_FLT_SystemState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_SystemState.Name = "Value_FLT_SystemState"
        Me.Value_FLT_SystemState.Size = New System.Drawing.Size(338, 20)
        Me.Value_FLT_SystemState.TabIndex = 2174
        Me.Value_FLT_SystemState.Text = "SELECT STATUS"
        Me.Value_FLT_SystemState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FLT_SystemState
        '
        Me.TXT_FLT_SystemState.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_SystemState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_SystemState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_SystemState.Location = New System.Drawing.Point(8, 59)
        Me.TXT_FLT_SystemState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_SystemState.Name = "TXT_FLT_SystemState"
        Me.TXT_FLT_SystemState.Size = New System.Drawing.Size(372, 18)
        Me.TXT_FLT_SystemState.TabIndex = 2173
        Me.TXT_FLT_SystemState.Text = "EXPLORATION STATUS"
        Me.TXT_FLT_SystemState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(6, 98)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(340, 1)
        Me.Label16.TabIndex = 2176
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_FLT_ObjectName
        '
        Me.Clear_FLT_ObjectName.BackColor = System.Drawing.Color.Black
        Me.Clear_FLT_ObjectName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_FLT_ObjectName.Cursor = System.Windows.Forms.Cursors.Default
        Me.Clear_FLT_ObjectName.Image = CType(resources.GetObject("Clear_FLT_ObjectName.Image"), System.Drawing.Image)
        Me.Clear_FLT_ObjectName.Location = New System.Drawing.Point(350, 30)
        Me.Clear_FLT_ObjectName.Name = "Clear_FLT_ObjectName"
        Me.Clear_FLT_ObjectName.Size = New System.Drawing.Size(26, 19)
        Me.Clear_FLT_ObjectName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Clear_FLT_ObjectName.TabIndex = 1698
        Me.Clear_FLT_ObjectName.TabStop = False
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label115.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(3, 9)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(4, 40)
        Me.Label115.TabIndex = 2110
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FLT_ObjectName
        '
        Me.Value_FLT_ObjectName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_FLT_ObjectName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FLT_ObjectName.ForeColor = System.Drawing.Color.White
        Me.Value_FLT_ObjectName.Location = New System.Drawing.Point(8, 29)
        Me.Value_FLT_ObjectName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_FLT_ObjectName.Name = "Value_FLT_ObjectName"
        Me.Value_FLT_ObjectName.Size = New System.Drawing.Size(338, 20)
        Me.Value_FLT_ObjectName.TabIndex = 2108
        Me.Value_FLT_ObjectName.Text = "ENTER NAME"
        Me.Value_FLT_ObjectName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_FLT_ObjectName
        '
        Me.TXT_FLT_ObjectName.BackColor = System.Drawing.Color.Black
        Me.TXT_FLT_ObjectName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FLT_ObjectName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FLT_ObjectName.Location = New System.Drawing.Point(8, 9)
        Me.TXT_FLT_ObjectName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FLT_ObjectName.Name = "TXT_FLT_ObjectName"
        Me.TXT_FLT_ObjectName.Size = New System.Drawing.Size(372, 18)
        Me.TXT_FLT_ObjectName.TabIndex = 2107
        Me.TXT_FLT_ObjectName.Text = "STELLAR OBJECT NAME"
        Me.TXT_FLT_ObjectName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Markets
        '
        Me.FRM_Markets.BackColor = System.Drawing.Color.Black
        Me.FRM_Markets.Controls.Add(Me.MDD_Service8)
        Me.FRM_Markets.Controls.Add(Me.MDD_Service9)
        Me.FRM_Markets.Controls.Add(Me.MDD_Service1)
        Me.FRM_Markets.Controls.Add(Me.MDD_Service3)
        Me.FRM_Markets.Controls.Add(Me.MDD_Service6)
        Me.FRM_Markets.Controls.Add(Me.MDD_Service5)
        Me.FRM_Markets.Controls.Add(Me.MDD_Service4)
        Me.FRM_Markets.Controls.Add(Me.MDD_Service2)
        Me.FRM_Markets.Controls.Add(Me.MDD_Service7)
        Me.FRM_Markets.Controls.Add(Me.TXT_NoteMarket)
        Me.FRM_Markets.Controls.Add(Me.TB_NoteMarket)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_EconomyB)
        Me.FRM_Markets.Controls.Add(Me.MDD_EcoB)
        Me.FRM_Markets.Controls.Add(Me.MDD_Government)
        Me.FRM_Markets.Controls.Add(Me.MDD_System)
        Me.FRM_Markets.Controls.Add(Me.MDD_Security)
        Me.FRM_Markets.Controls.Add(Me.MDD_State)
        Me.FRM_Markets.Controls.Add(Me.MDD_Faction)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_Government)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_Security)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_FactionState)
        Me.FRM_Markets.Controls.Add(Me.MDD_Market)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_Faction)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_System)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_Services)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_MarketName)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_MarketType)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_Padsize)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_Distance)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_Allegiance)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_EconomyA)
        Me.FRM_Markets.Controls.Add(Me.MDD_TXT_Update)
        Me.FRM_Markets.Controls.Add(Me.MDD_Date)
        Me.FRM_Markets.Controls.Add(Me.MDD_MarketType)
        Me.FRM_Markets.Controls.Add(Me.MDD_EcoA)
        Me.FRM_Markets.Controls.Add(Me.MDD_Pad)
        Me.FRM_Markets.Controls.Add(Me.MDD_Allegiance)
        Me.FRM_Markets.Controls.Add(Me.MDD_Distance)
        Me.FRM_Markets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Markets.Location = New System.Drawing.Point(12, 162)
        Me.FRM_Markets.Name = "FRM_Markets"
        Me.FRM_Markets.Size = New System.Drawing.Size(379, 563)
        Me.FRM_Markets.TabIndex = 1641
        Me.FRM_Markets.TabStop = False
        '
        'MDD_Service8
        '
        Me.MDD_Service8.BackColor = System.Drawing.Color.Black
        Me.MDD_Service8.Location = New System.Drawing.Point(262, 332)
        Me.MDD_Service8.Name = "MDD_Service8"
        Me.MDD_Service8.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service8.TabIndex = 1970
        Me.MDD_Service8.TabStop = False
        '
        'MDD_Service9
        '
        Me.MDD_Service9.BackColor = System.Drawing.Color.Black
        Me.MDD_Service9.Location = New System.Drawing.Point(298, 332)
        Me.MDD_Service9.Name = "MDD_Service9"
        Me.MDD_Service9.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service9.TabIndex = 1971
        Me.MDD_Service9.TabStop = False
        '
        'MDD_Service1
        '
        Me.MDD_Service1.BackColor = System.Drawing.Color.Black
        Me.MDD_Service1.Location = New System.Drawing.Point(10, 332)
        Me.MDD_Service1.Name = "MDD_Service1"
        Me.MDD_Service1.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service1.TabIndex = 1964
        Me.MDD_Service1.TabStop = False
        '
        'MDD_Service3
        '
        Me.MDD_Service3.BackColor = System.Drawing.Color.Black
        Me.MDD_Service3.Location = New System.Drawing.Point(82, 332)
        Me.MDD_Service3.Name = "MDD_Service3"
        Me.MDD_Service3.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service3.TabIndex = 1963
        Me.MDD_Service3.TabStop = False
        '
        'MDD_Service6
        '
        Me.MDD_Service6.BackColor = System.Drawing.Color.Black
        Me.MDD_Service6.Location = New System.Drawing.Point(190, 332)
        Me.MDD_Service6.Name = "MDD_Service6"
        Me.MDD_Service6.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service6.TabIndex = 1968
        Me.MDD_Service6.TabStop = False
        '
        'MDD_Service5
        '
        Me.MDD_Service5.BackColor = System.Drawing.Color.Black
        Me.MDD_Service5.Location = New System.Drawing.Point(154, 332)
        Me.MDD_Service5.Name = "MDD_Service5"
        Me.MDD_Service5.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service5.TabIndex = 1967
        Me.MDD_Service5.TabStop = False
        '
        'MDD_Service4
        '
        Me.MDD_Service4.BackColor = System.Drawing.Color.Black
        Me.MDD_Service4.Location = New System.Drawing.Point(118, 332)
        Me.MDD_Service4.Name = "MDD_Service4"
        Me.MDD_Service4.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service4.TabIndex = 1966
        Me.MDD_Service4.TabStop = False
        '
        'MDD_Service2
        '
        Me.MDD_Service2.BackColor = System.Drawing.Color.Black
        Me.MDD_Service2.Location = New System.Drawing.Point(46, 332)
        Me.MDD_Service2.Name = "MDD_Service2"
        Me.MDD_Service2.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service2.TabIndex = 1965
        Me.MDD_Service2.TabStop = False
        '
        'MDD_Service7
        '
        Me.MDD_Service7.BackColor = System.Drawing.Color.Black
        Me.MDD_Service7.Location = New System.Drawing.Point(226, 332)
        Me.MDD_Service7.Name = "MDD_Service7"
        Me.MDD_Service7.Size = New System.Drawing.Size(30, 30)
        Me.MDD_Service7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MDD_Service7.TabIndex = 1969
        Me.MDD_Service7.TabStop = False
        '
        'TXT_NoteMarket
        '
        Me.TXT_NoteMarket.BackColor = System.Drawing.Color.Black
        Me.TXT_NoteMarket.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_NoteMarket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NoteMarket.Location = New System.Drawing.Point(7, 375)
        Me.TXT_NoteMarket.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NoteMarket.Name = "TXT_NoteMarket"
        Me.TXT_NoteMarket.Size = New System.Drawing.Size(130, 15)
        Me.TXT_NoteMarket.TabIndex = 1758
        Me.TXT_NoteMarket.Text = "NOTES"
        Me.TXT_NoteMarket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_NoteMarket
        '
        Me.TB_NoteMarket.BackColor = System.Drawing.Color.Black
        Me.TB_NoteMarket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_NoteMarket.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TB_NoteMarket.ForeColor = System.Drawing.Color.White
        Me.TB_NoteMarket.Location = New System.Drawing.Point(7, 392)
        Me.TB_NoteMarket.Multiline = True
        Me.TB_NoteMarket.Name = "TB_NoteMarket"
        Me.TB_NoteMarket.ReadOnly = True
        Me.TB_NoteMarket.Size = New System.Drawing.Size(363, 163)
        Me.TB_NoteMarket.TabIndex = 1756
        Me.TB_NoteMarket.TabStop = False
        '
        'MDD_TXT_EconomyB
        '
        Me.MDD_TXT_EconomyB.AutoEllipsis = True
        Me.MDD_TXT_EconomyB.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_EconomyB.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_EconomyB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_EconomyB.Location = New System.Drawing.Point(7, 74)
        Me.MDD_TXT_EconomyB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_EconomyB.Name = "MDD_TXT_EconomyB"
        Me.MDD_TXT_EconomyB.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_EconomyB.TabIndex = 1672
        Me.MDD_TXT_EconomyB.Text = "2. ECONOMY"
        Me.MDD_TXT_EconomyB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_EcoB
        '
        Me.MDD_EcoB.AutoEllipsis = True
        Me.MDD_EcoB.BackColor = System.Drawing.Color.Black
        Me.MDD_EcoB.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_EcoB.ForeColor = System.Drawing.Color.White
        Me.MDD_EcoB.Location = New System.Drawing.Point(196, 74)
        Me.MDD_EcoB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_EcoB.Name = "MDD_EcoB"
        Me.MDD_EcoB.Size = New System.Drawing.Size(179, 15)
        Me.MDD_EcoB.TabIndex = 1673
        Me.MDD_EcoB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Government
        '
        Me.MDD_Government.AutoEllipsis = True
        Me.MDD_Government.BackColor = System.Drawing.Color.Black
        Me.MDD_Government.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Government.ForeColor = System.Drawing.Color.White
        Me.MDD_Government.Location = New System.Drawing.Point(196, 196)
        Me.MDD_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Government.Name = "MDD_Government"
        Me.MDD_Government.Size = New System.Drawing.Size(179, 15)
        Me.MDD_Government.TabIndex = 1671
        Me.MDD_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_System
        '
        Me.MDD_System.AutoEllipsis = True
        Me.MDD_System.BackColor = System.Drawing.Color.Black
        Me.MDD_System.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_System.ForeColor = System.Drawing.Color.White
        Me.MDD_System.Location = New System.Drawing.Point(196, 14)
        Me.MDD_System.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_System.Name = "MDD_System"
        Me.MDD_System.Size = New System.Drawing.Size(176, 15)
        Me.MDD_System.TabIndex = 1647
        Me.MDD_System.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Security
        '
        Me.MDD_Security.AutoEllipsis = True
        Me.MDD_Security.BackColor = System.Drawing.Color.Black
        Me.MDD_Security.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Security.ForeColor = System.Drawing.Color.White
        Me.MDD_Security.Location = New System.Drawing.Point(196, 216)
        Me.MDD_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Security.Name = "MDD_Security"
        Me.MDD_Security.Size = New System.Drawing.Size(180, 15)
        Me.MDD_Security.TabIndex = 1670
        Me.MDD_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_State
        '
        Me.MDD_State.AutoEllipsis = True
        Me.MDD_State.BackColor = System.Drawing.Color.Black
        Me.MDD_State.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_State.ForeColor = System.Drawing.Color.White
        Me.MDD_State.Location = New System.Drawing.Point(196, 176)
        Me.MDD_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_State.Name = "MDD_State"
        Me.MDD_State.Size = New System.Drawing.Size(179, 15)
        Me.MDD_State.TabIndex = 1669
        Me.MDD_State.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Faction
        '
        Me.MDD_Faction.AutoEllipsis = True
        Me.MDD_Faction.BackColor = System.Drawing.Color.Black
        Me.MDD_Faction.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Faction.ForeColor = System.Drawing.Color.White
        Me.MDD_Faction.Location = New System.Drawing.Point(196, 156)
        Me.MDD_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Faction.Name = "MDD_Faction"
        Me.MDD_Faction.Size = New System.Drawing.Size(179, 15)
        Me.MDD_Faction.TabIndex = 1668
        Me.MDD_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Government
        '
        Me.MDD_TXT_Government.AutoEllipsis = True
        Me.MDD_TXT_Government.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Government.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_Government.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_Government.Location = New System.Drawing.Point(7, 196)
        Me.MDD_TXT_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Government.Name = "MDD_TXT_Government"
        Me.MDD_TXT_Government.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_Government.TabIndex = 1667
        Me.MDD_TXT_Government.Text = "GOVERNMENT"
        Me.MDD_TXT_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Security
        '
        Me.MDD_TXT_Security.AutoEllipsis = True
        Me.MDD_TXT_Security.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Security.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_TXT_Security.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_Security.Location = New System.Drawing.Point(7, 216)
        Me.MDD_TXT_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Security.Name = "MDD_TXT_Security"
        Me.MDD_TXT_Security.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_Security.TabIndex = 1666
        Me.MDD_TXT_Security.Text = "SECURITY"
        Me.MDD_TXT_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_FactionState
        '
        Me.MDD_TXT_FactionState.AutoEllipsis = True
        Me.MDD_TXT_FactionState.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_FactionState.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_FactionState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_FactionState.Location = New System.Drawing.Point(7, 176)
        Me.MDD_TXT_FactionState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_FactionState.Name = "MDD_TXT_FactionState"
        Me.MDD_TXT_FactionState.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_FactionState.TabIndex = 1665
        Me.MDD_TXT_FactionState.Text = "FACTION STATE"
        Me.MDD_TXT_FactionState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Market
        '
        Me.MDD_Market.AutoEllipsis = True
        Me.MDD_Market.BackColor = System.Drawing.Color.Black
        Me.MDD_Market.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Market.ForeColor = System.Drawing.Color.White
        Me.MDD_Market.Location = New System.Drawing.Point(196, 34)
        Me.MDD_Market.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Market.Name = "MDD_Market"
        Me.MDD_Market.Size = New System.Drawing.Size(179, 15)
        Me.MDD_Market.TabIndex = 1648
        Me.MDD_Market.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Faction
        '
        Me.MDD_TXT_Faction.AutoEllipsis = True
        Me.MDD_TXT_Faction.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Faction.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_Faction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_Faction.Location = New System.Drawing.Point(7, 156)
        Me.MDD_TXT_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Faction.Name = "MDD_TXT_Faction"
        Me.MDD_TXT_Faction.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_Faction.TabIndex = 1664
        Me.MDD_TXT_Faction.Text = "FACTION NAME"
        Me.MDD_TXT_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_System
        '
        Me.MDD_TXT_System.AutoEllipsis = True
        Me.MDD_TXT_System.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_System.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_System.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_System.Location = New System.Drawing.Point(7, 14)
        Me.MDD_TXT_System.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_System.Name = "MDD_TXT_System"
        Me.MDD_TXT_System.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_System.TabIndex = 1649
        Me.MDD_TXT_System.Text = "STAR SYSTEM"
        Me.MDD_TXT_System.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Services
        '
        Me.MDD_TXT_Services.AutoEllipsis = True
        Me.MDD_TXT_Services.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Services.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_Services.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_Services.Location = New System.Drawing.Point(7, 306)
        Me.MDD_TXT_Services.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Services.Name = "MDD_TXT_Services"
        Me.MDD_TXT_Services.Size = New System.Drawing.Size(153, 20)
        Me.MDD_TXT_Services.TabIndex = 1663
        Me.MDD_TXT_Services.Text = "SERVICES"
        Me.MDD_TXT_Services.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_MarketName
        '
        Me.MDD_TXT_MarketName.AutoEllipsis = True
        Me.MDD_TXT_MarketName.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_MarketName.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_MarketName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_MarketName.Location = New System.Drawing.Point(7, 34)
        Me.MDD_TXT_MarketName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_MarketName.Name = "MDD_TXT_MarketName"
        Me.MDD_TXT_MarketName.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_MarketName.TabIndex = 1650
        Me.MDD_TXT_MarketName.Text = "MARKET"
        Me.MDD_TXT_MarketName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_MarketType
        '
        Me.MDD_TXT_MarketType.AutoEllipsis = True
        Me.MDD_TXT_MarketType.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_MarketType.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_MarketType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_MarketType.Location = New System.Drawing.Point(7, 249)
        Me.MDD_TXT_MarketType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_MarketType.Name = "MDD_TXT_MarketType"
        Me.MDD_TXT_MarketType.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_MarketType.TabIndex = 1651
        Me.MDD_TXT_MarketType.Text = "MARKET TYPE"
        Me.MDD_TXT_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Padsize
        '
        Me.MDD_TXT_Padsize.AutoEllipsis = True
        Me.MDD_TXT_Padsize.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Padsize.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_Padsize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_Padsize.Location = New System.Drawing.Point(7, 269)
        Me.MDD_TXT_Padsize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Padsize.Name = "MDD_TXT_Padsize"
        Me.MDD_TXT_Padsize.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_Padsize.TabIndex = 1652
        Me.MDD_TXT_Padsize.Text = "PAD SIZE"
        Me.MDD_TXT_Padsize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Distance
        '
        Me.MDD_TXT_Distance.AutoEllipsis = True
        Me.MDD_TXT_Distance.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Distance.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_Distance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_Distance.Location = New System.Drawing.Point(7, 94)
        Me.MDD_TXT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Distance.Name = "MDD_TXT_Distance"
        Me.MDD_TXT_Distance.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_Distance.TabIndex = 1653
        Me.MDD_TXT_Distance.Text = "DISTANCE"
        Me.MDD_TXT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Allegiance
        '
        Me.MDD_TXT_Allegiance.AutoEllipsis = True
        Me.MDD_TXT_Allegiance.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Allegiance.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_Allegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_Allegiance.Location = New System.Drawing.Point(7, 136)
        Me.MDD_TXT_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Allegiance.Name = "MDD_TXT_Allegiance"
        Me.MDD_TXT_Allegiance.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_Allegiance.TabIndex = 1654
        Me.MDD_TXT_Allegiance.Text = "ALLEGIANCE"
        Me.MDD_TXT_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_EconomyA
        '
        Me.MDD_TXT_EconomyA.AutoEllipsis = True
        Me.MDD_TXT_EconomyA.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_EconomyA.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_EconomyA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_EconomyA.Location = New System.Drawing.Point(7, 54)
        Me.MDD_TXT_EconomyA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_EconomyA.Name = "MDD_TXT_EconomyA"
        Me.MDD_TXT_EconomyA.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_EconomyA.TabIndex = 1655
        Me.MDD_TXT_EconomyA.Text = "1. ECONOMY"
        Me.MDD_TXT_EconomyA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_TXT_Update
        '
        Me.MDD_TXT_Update.AutoEllipsis = True
        Me.MDD_TXT_Update.BackColor = System.Drawing.Color.Black
        Me.MDD_TXT_Update.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.MDD_TXT_Update.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MDD_TXT_Update.Location = New System.Drawing.Point(7, 289)
        Me.MDD_TXT_Update.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_TXT_Update.Name = "MDD_TXT_Update"
        Me.MDD_TXT_Update.Size = New System.Drawing.Size(181, 15)
        Me.MDD_TXT_Update.TabIndex = 1656
        Me.MDD_TXT_Update.Text = "LAST UPDATE"
        Me.MDD_TXT_Update.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Date
        '
        Me.MDD_Date.AutoEllipsis = True
        Me.MDD_Date.BackColor = System.Drawing.Color.Black
        Me.MDD_Date.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Date.ForeColor = System.Drawing.Color.White
        Me.MDD_Date.Location = New System.Drawing.Point(196, 289)
        Me.MDD_Date.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Date.Name = "MDD_Date"
        Me.MDD_Date.Size = New System.Drawing.Size(179, 15)
        Me.MDD_Date.TabIndex = 1662
        Me.MDD_Date.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_MarketType
        '
        Me.MDD_MarketType.AutoEllipsis = True
        Me.MDD_MarketType.BackColor = System.Drawing.Color.Black
        Me.MDD_MarketType.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_MarketType.ForeColor = System.Drawing.Color.White
        Me.MDD_MarketType.Location = New System.Drawing.Point(196, 249)
        Me.MDD_MarketType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_MarketType.Name = "MDD_MarketType"
        Me.MDD_MarketType.Size = New System.Drawing.Size(179, 15)
        Me.MDD_MarketType.TabIndex = 1657
        Me.MDD_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_EcoA
        '
        Me.MDD_EcoA.AutoEllipsis = True
        Me.MDD_EcoA.BackColor = System.Drawing.Color.Black
        Me.MDD_EcoA.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_EcoA.ForeColor = System.Drawing.Color.White
        Me.MDD_EcoA.Location = New System.Drawing.Point(196, 54)
        Me.MDD_EcoA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_EcoA.Name = "MDD_EcoA"
        Me.MDD_EcoA.Size = New System.Drawing.Size(179, 15)
        Me.MDD_EcoA.TabIndex = 1661
        Me.MDD_EcoA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Pad
        '
        Me.MDD_Pad.AutoEllipsis = True
        Me.MDD_Pad.BackColor = System.Drawing.Color.Black
        Me.MDD_Pad.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Pad.ForeColor = System.Drawing.Color.White
        Me.MDD_Pad.Location = New System.Drawing.Point(196, 269)
        Me.MDD_Pad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Pad.Name = "MDD_Pad"
        Me.MDD_Pad.Size = New System.Drawing.Size(179, 15)
        Me.MDD_Pad.TabIndex = 1658
        Me.MDD_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Allegiance
        '
        Me.MDD_Allegiance.AutoEllipsis = True
        Me.MDD_Allegiance.BackColor = System.Drawing.Color.Black
        Me.MDD_Allegiance.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Allegiance.ForeColor = System.Drawing.Color.White
        Me.MDD_Allegiance.Location = New System.Drawing.Point(196, 136)
        Me.MDD_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Allegiance.Name = "MDD_Allegiance"
        Me.MDD_Allegiance.Size = New System.Drawing.Size(179, 15)
        Me.MDD_Allegiance.TabIndex = 1660
        Me.MDD_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MDD_Distance
        '
        Me.MDD_Distance.AutoEllipsis = True
        Me.MDD_Distance.BackColor = System.Drawing.Color.Black
        Me.MDD_Distance.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDD_Distance.ForeColor = System.Drawing.Color.White
        Me.MDD_Distance.Location = New System.Drawing.Point(196, 94)
        Me.MDD_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MDD_Distance.Name = "MDD_Distance"
        Me.MDD_Distance.Size = New System.Drawing.Size(179, 15)
        Me.MDD_Distance.TabIndex = 1659
        Me.MDD_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_SystemMap
        '
        Me.BTN_SystemMap.AutoEllipsis = True
        Me.BTN_SystemMap.BackColor = System.Drawing.Color.Black
        Me.BTN_SystemMap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SystemMap.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SystemMap.ForeColor = System.Drawing.Color.White
        Me.BTN_SystemMap.Location = New System.Drawing.Point(394, 74)
        Me.BTN_SystemMap.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SystemMap.Name = "BTN_SystemMap"
        Me.BTN_SystemMap.Size = New System.Drawing.Size(240, 29)
        Me.BTN_SystemMap.TabIndex = 1637
        Me.BTN_SystemMap.Text = "STAR SYSTEM VIEW"
        Me.BTN_SystemMap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ViewDatabase
        '
        Me.BTN_ViewDatabase.AutoEllipsis = True
        Me.BTN_ViewDatabase.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ViewDatabase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ViewDatabase.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ViewDatabase.ForeColor = System.Drawing.Color.Black
        Me.BTN_ViewDatabase.Location = New System.Drawing.Point(146, 74)
        Me.BTN_ViewDatabase.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ViewDatabase.Name = "BTN_ViewDatabase"
        Me.BTN_ViewDatabase.Size = New System.Drawing.Size(240, 29)
        Me.BTN_ViewDatabase.TabIndex = 1635
        Me.BTN_ViewDatabase.Text = "VIEW DATABASE"
        Me.BTN_ViewDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(5, 33)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1220, 3)
        Me.Label3.TabIndex = 1641
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SystemData
        '
        Me.TXT_SystemData.AutoEllipsis = True
        Me.TXT_SystemData.BackColor = System.Drawing.Color.Black
        Me.TXT_SystemData.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_SystemData.ForeColor = System.Drawing.Color.White
        Me.TXT_SystemData.Location = New System.Drawing.Point(5, 1)
        Me.TXT_SystemData.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemData.Name = "TXT_SystemData"
        Me.TXT_SystemData.Size = New System.Drawing.Size(455, 34)
        Me.TXT_SystemData.TabIndex = 1640
        Me.TXT_SystemData.Text = "STAR SYSTEM CONTENT DISPLAY"
        Me.TXT_SystemData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_SystemContent
        '
        Me.Panel_SystemContent.BackColor = System.Drawing.Color.Black
        Me.Panel_SystemContent.Controls.Add(Me.BTN_ForceEDSM)
        Me.Panel_SystemContent.Controls.Add(Me.BTN_ScrollRight_WD3)
        Me.Panel_SystemContent.Controls.Add(Me.BTN_ScrollLeft_WD3)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body10)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body9)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body8)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body7)
        Me.Panel_SystemContent.Controls.Add(Me.Crew_Line)
        Me.Panel_SystemContent.Controls.Add(Me.BTN_SortByName)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body6)
        Me.Panel_SystemContent.Controls.Add(Me.BTN_SortByDistance)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body5)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body4)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body3)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body2)
        Me.Panel_SystemContent.Controls.Add(Me.PIC_Body1)
        Me.Panel_SystemContent.Controls.Add(Me.Label3)
        Me.Panel_SystemContent.Controls.Add(Me.TXT_SystemData)
        Me.Panel_SystemContent.Controls.Add(Me.Content_Highlight)
        Me.Panel_SystemContent.Controls.Add(Me.Label5)
        Me.Panel_SystemContent.ForeColor = System.Drawing.Color.White
        Me.Panel_SystemContent.Location = New System.Drawing.Point(398, 123)
        Me.Panel_SystemContent.Name = "Panel_SystemContent"
        Me.Panel_SystemContent.Size = New System.Drawing.Size(1232, 145)
        Me.Panel_SystemContent.TabIndex = 1460
        '
        'BTN_ForceEDSM
        '
        Me.BTN_ForceEDSM.BackColor = System.Drawing.Color.Black
        Me.BTN_ForceEDSM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ForceEDSM.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_ForceEDSM.ForeColor = System.Drawing.Color.White
        Me.BTN_ForceEDSM.Location = New System.Drawing.Point(468, 8)
        Me.BTN_ForceEDSM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ForceEDSM.Name = "BTN_ForceEDSM"
        Me.BTN_ForceEDSM.Size = New System.Drawing.Size(378, 20)
        Me.BTN_ForceEDSM.TabIndex = 2164
        Me.BTN_ForceEDSM.Text = "FORCE EDSM UPDATE"
        Me.BTN_ForceEDSM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ScrollRight_WD3
        '
        Me.BTN_ScrollRight_WD3.BackColor = System.Drawing.Color.Black
    End Sub

End Class
