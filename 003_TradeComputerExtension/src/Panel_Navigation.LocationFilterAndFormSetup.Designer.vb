Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        '
        'Clear_SLF_LocNote_WD0
        '
        Me.Clear_SLF_LocNote_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SLF_LocNote_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SLF_LocNote_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SLF_LocNote_WD0.Location = New System.Drawing.Point(359, 274)
        Me.Clear_SLF_LocNote_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SLF_LocNote_WD0.Name = "Clear_SLF_LocNote_WD0"
        Me.Clear_SLF_LocNote_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SLF_LocNote_WD0.TabIndex = 2104
        Me.Clear_SLF_LocNote_WD0.Text = "r"
        Me.Clear_SLF_LocNote_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SLF_LocNote
        '
        Me.Value_SLF_LocNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SLF_LocNote.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SLF_LocNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SLF_LocNote.Location = New System.Drawing.Point(11, 273)
        Me.Value_SLF_LocNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SLF_LocNote.Name = "Value_SLF_LocNote"
        Me.Value_SLF_LocNote.Size = New System.Drawing.Size(342, 20)
        Me.Value_SLF_LocNote.TabIndex = 2103
        Me.Value_SLF_LocNote.Text = "ENTER NOTE"
        Me.Value_SLF_LocNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SLF_LocNote
        '
        Me.TXT_SLF_LocNote.BackColor = System.Drawing.Color.Black
        Me.TXT_SLF_LocNote.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SLF_LocNote.ForeColor = System.Drawing.Color.White
        Me.TXT_SLF_LocNote.Location = New System.Drawing.Point(11, 254)
        Me.TXT_SLF_LocNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SLF_LocNote.Name = "TXT_SLF_LocNote"
        Me.TXT_SLF_LocNote.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SLF_LocNote.TabIndex = 2102
        Me.TXT_SLF_LocNote.Text = "LOCATION NOTE"
        Me.TXT_SLF_LocNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label119.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(9, 293)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(344, 1)
        Me.Label119.TabIndex = 2105
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SLF_Security_WD0
        '
        Me.Clear_SLF_Security_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SLF_Security_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SLF_Security_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SLF_Security_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SLF_Security_WD0.Location = New System.Drawing.Point(359, 224)
        Me.Clear_SLF_Security_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SLF_Security_WD0.Name = "Clear_SLF_Security_WD0"
        Me.Clear_SLF_Security_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SLF_Security_WD0.TabIndex = 2100
        Me.Clear_SLF_Security_WD0.Text = "r"
        Me.Clear_SLF_Security_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SLF_Security
        '
        Me.Value_SLF_Security.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SLF_Security.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SLF_Security.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SLF_Security.Location = New System.Drawing.Point(11, 223)
        Me.Value_SLF_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SLF_Security.Name = "Value_SLF_Security"
        Me.Value_SLF_Security.Size = New System.Drawing.Size(342, 20)
        Me.Value_SLF_Security.TabIndex = 2099
        Me.Value_SLF_Security.Text = "SELECT STATE"
        Me.Value_SLF_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SLF_Security
        '
        Me.TXT_SLF_Security.BackColor = System.Drawing.Color.Black
        Me.TXT_SLF_Security.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SLF_Security.ForeColor = System.Drawing.Color.White
        Me.TXT_SLF_Security.Location = New System.Drawing.Point(11, 204)
        Me.TXT_SLF_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SLF_Security.Name = "TXT_SLF_Security"
        Me.TXT_SLF_Security.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SLF_Security.TabIndex = 2098
        Me.TXT_SLF_Security.Text = "SECURITY STATE"
        Me.TXT_SLF_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label123.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(9, 243)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(344, 1)
        Me.Label123.TabIndex = 2101
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SLF_Type_WD0
        '
        Me.Clear_SLF_Type_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SLF_Type_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SLF_Type_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SLF_Type_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SLF_Type_WD0.Location = New System.Drawing.Point(359, 174)
        Me.Clear_SLF_Type_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SLF_Type_WD0.Name = "Clear_SLF_Type_WD0"
        Me.Clear_SLF_Type_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SLF_Type_WD0.TabIndex = 2096
        Me.Clear_SLF_Type_WD0.Text = "r"
        Me.Clear_SLF_Type_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SLF_Type
        '
        Me.Value_SLF_Type.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SLF_Type.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SLF_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SLF_Type.Location = New System.Drawing.Point(11, 173)
        Me.Value_SLF_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SLF_Type.Name = "Value_SLF_Type"
        Me.Value_SLF_Type.Size = New System.Drawing.Size(342, 20)
        Me.Value_SLF_Type.TabIndex = 2095
        Me.Value_SLF_Type.Text = "SELECT TYPE"
        Me.Value_SLF_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SLF_Type
        '
        Me.TXT_SLF_Type.BackColor = System.Drawing.Color.Black
        Me.TXT_SLF_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SLF_Type.ForeColor = System.Drawing.Color.White
        Me.TXT_SLF_Type.Location = New System.Drawing.Point(11, 154)
        Me.TXT_SLF_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SLF_Type.Name = "TXT_SLF_Type"
        Me.TXT_SLF_Type.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SLF_Type.TabIndex = 2094
        Me.TXT_SLF_Type.Text = "LOCATION TYPE"
        Me.TXT_SLF_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(9, 193)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(344, 1)
        Me.Label127.TabIndex = 2097
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_SLF_SystemName_WD0
        '
        Me.Clear_SLF_SystemName_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SLF_SystemName_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SLF_SystemName_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SLF_SystemName_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SLF_SystemName_WD0.Location = New System.Drawing.Point(359, 82)
        Me.Clear_SLF_SystemName_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SLF_SystemName_WD0.Name = "Clear_SLF_SystemName_WD0"
        Me.Clear_SLF_SystemName_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SLF_SystemName_WD0.TabIndex = 2091
        Me.Clear_SLF_SystemName_WD0.Text = "r"
        Me.Clear_SLF_SystemName_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SLF_SystemName
        '
        Me.Value_SLF_SystemName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SLF_SystemName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SLF_SystemName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SLF_SystemName.Location = New System.Drawing.Point(11, 81)
        Me.Value_SLF_SystemName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SLF_SystemName.Name = "Value_SLF_SystemName"
        Me.Value_SLF_SystemName.Size = New System.Drawing.Size(342, 20)
        Me.Value_SLF_SystemName.TabIndex = 2090
        Me.Value_SLF_SystemName.Text = "ENTER NAME"
        Me.Value_SLF_SystemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SLF_SystemName
        '
        Me.TXT_SLF_SystemName.BackColor = System.Drawing.Color.Black
        Me.TXT_SLF_SystemName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SLF_SystemName.ForeColor = System.Drawing.Color.White
        Me.TXT_SLF_SystemName.Location = New System.Drawing.Point(11, 62)
        Me.TXT_SLF_SystemName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SLF_SystemName.Name = "TXT_SLF_SystemName"
        Me.TXT_SLF_SystemName.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SLF_SystemName.TabIndex = 2089
        Me.TXT_SLF_SystemName.Text = "STAR SYSTEM NAME"
        Me.TXT_SLF_SystemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(9, 101)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(344, 1)
        Me.Label131.TabIndex = 2092
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_FilterLocations
        '
        Me.TB_FilterLocations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_FilterLocations.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_FilterLocations.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_FilterLocations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_FilterLocations.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TB_FilterLocations.Location = New System.Drawing.Point(196, 13)
        Me.TB_FilterLocations.Multiline = True
        Me.TB_FilterLocations.Name = "TB_FilterLocations"
        Me.TB_FilterLocations.Size = New System.Drawing.Size(157, 20)
        Me.TB_FilterLocations.TabIndex = 2088
        Me.TB_FilterLocations.Text = "123 AVX"
        '
        'Clear_SLF_LocName_WD0
        '
        Me.Clear_SLF_LocName_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_SLF_LocName_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_SLF_LocName_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_SLF_LocName_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_SLF_LocName_WD0.Location = New System.Drawing.Point(359, 32)
        Me.Clear_SLF_LocName_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_SLF_LocName_WD0.Name = "Clear_SLF_LocName_WD0"
        Me.Clear_SLF_LocName_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_SLF_LocName_WD0.TabIndex = 2084
        Me.Clear_SLF_LocName_WD0.Text = "r"
        Me.Clear_SLF_LocName_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SLF_LocName
        '
        Me.Value_SLF_LocName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_SLF_LocName.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SLF_LocName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_SLF_LocName.Location = New System.Drawing.Point(11, 31)
        Me.Value_SLF_LocName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SLF_LocName.Name = "Value_SLF_LocName"
        Me.Value_SLF_LocName.Size = New System.Drawing.Size(342, 20)
        Me.Value_SLF_LocName.TabIndex = 2084
        Me.Value_SLF_LocName.Text = "ENTER NAME"
        Me.Value_SLF_LocName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_SLF_LocName
        '
        Me.TXT_SLF_LocName.BackColor = System.Drawing.Color.Black
        Me.TXT_SLF_LocName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SLF_LocName.ForeColor = System.Drawing.Color.White
        Me.TXT_SLF_LocName.Location = New System.Drawing.Point(11, 12)
        Me.TXT_SLF_LocName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SLF_LocName.Name = "TXT_SLF_LocName"
        Me.TXT_SLF_LocName.Size = New System.Drawing.Size(376, 18)
        Me.TXT_SLF_LocName.TabIndex = 2084
        Me.TXT_SLF_LocName.Text = "LOCATION NAME"
        Me.TXT_SLF_LocName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label135.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label135.Location = New System.Drawing.Point(9, 51)
        Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(344, 1)
        Me.Label135.TabIndex = 2086
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label136.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label136.Location = New System.Drawing.Point(7, 12)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(4, 40)
        Me.Label136.TabIndex = 2084
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Navigation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1215, 877)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.FRM_SSD_Location)
        Me.Controls.Add(Me.FRM_FilterLocations)
        Me.Controls.Add(Me.FRM_Locations)
        Me.Controls.Add(Me.FRM_FilterStarSystems)
        Me.Controls.Add(Me.FRM_FilterMarkets)
        Me.Controls.Add(Me.FRM_MDD)
        Me.Controls.Add(Me.FRM_RGD_Location)
        Me.Controls.Add(Me.FRM_Logbook)
        Me.Controls.Add(Me.FRM_MDD_Outfitting)
        Me.Controls.Add(Me.FRM_Markets)
        Me.Controls.Add(Me.FRM_StarSystems)
        Me.Controls.Add(Me.FRM_SSD_Notes)
        Me.Controls.Add(Me.FRM_SLD_Notes)
        Me.Controls.Add(Me.FRM_Logbook_Notes)
        Me.Controls.Add(Me.FRM_MDD_Shipyard)
        Me.Controls.Add(Me.FRM_MDD_Notes)
        Me.Controls.Add(Me.FRM_MDD_Imports)
        Me.Controls.Add(Me.FRM_MDD_Exports)
        Me.Controls.Add(Me.FRM_RGD_Market)
        Me.Controls.Add(Me.PictureNavigation)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.BTN_Summary)
        Me.Controls.Add(Me.BTN_Region)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.TXT_Set_LY)
        Me.Controls.Add(Me.TB_Set)
        Me.Controls.Add(Me.TXT_SET)
        Me.Controls.Add(Me.BTN_TradeRange)
        Me.Controls.Add(Me.MDD_BTN_Shipyard)
        Me.Controls.Add(Me.MDD_BTN_Outfitting)
        Me.Controls.Add(Me.MDD_BTN_Notes)
        Me.Controls.Add(Me.MDD_BTN_Exports)
        Me.Controls.Add(Me.MDD_BTN_Imports)
        Me.Controls.Add(Me.BTN_Log)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXT_Counter)
        Me.Controls.Add(Me.TXT_Summary)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.TXT_Listing)
        Me.Controls.Add(Me.BTN_Locations)
        Me.Controls.Add(Me.BTN_MarketPlaces)
        Me.Controls.Add(Me.BTN_StarSystems)
        Me.Controls.Add(Me.TXT_DisplayMode)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.FRM_RGD_Systems)
        Me.Controls.Add(Me.FRM_SSD)
        Me.Controls.Add(Me.FRM_SLD)
        Me.Controls.Add(Me.Options_Border)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Navigation"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = "1215; 877"
        Me.Text = "Panel_Navigation"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.FRM_SSD_Location.ResumeLayout(False)
        Me.FRM_SSD_Location.PerformLayout()
        CType(Me.SSD_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_LOC_Faction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_SSD_Notes.ResumeLayout(False)
        Me.FRM_SSD_Notes.PerformLayout()
        Me.FRM_Markets.ResumeLayout(False)
        CType(Me.MD_ICO11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_ICO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MD_PIC_Allegiance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_FilterMarkets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_MDD.ResumeLayout(False)
        CType(Me.MDD_Pic_Illegal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_BTN_SetBookmark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_BTN_SetDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MDD_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_MDD_Imports.ResumeLayout(False)
        Me.FRM_MDD_Notes.ResumeLayout(False)
        Me.FRM_MDD_Notes.PerformLayout()
        Me.FRM_MDD_Exports.ResumeLayout(False)
        Me.FRM_MDD_Outfitting.ResumeLayout(False)
        Me.FRM_MDD_Shipyard.ResumeLayout(False)
        Me.FRM_Locations.ResumeLayout(False)
        CType(Me.BTN_FilterLocations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_SLD_Notes.ResumeLayout(False)
        Me.FRM_SLD_Notes.PerformLayout()
        Me.FRM_Logbook.ResumeLayout(False)
        Me.FRM_Logbook.PerformLayout()
        Me.FRM_Logbook_Notes.ResumeLayout(False)
        Me.FRM_Logbook_Notes.PerformLayout()
        Me.FRM_RGD_Systems.ResumeLayout(False)
        Me.FRM_RGD_Market.ResumeLayout(False)
        Me.FRM_RGD_Location.ResumeLayout(False)
        Me.FRM_SSD.ResumeLayout(False)
        Me.FRM_SSD.PerformLayout()
        CType(Me.SSD_Pic_Standby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Allegiance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_BTN_SetBookmark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_BTN_SetRegionCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_BTN_SetDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Star, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Loc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_SLD.ResumeLayout(False)
        CType(Me.SLD_BTN_SetBookmark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLD_BTN_SetDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_FilterStarSystems.ResumeLayout(False)
        Me.FRM_FilterStarSystems.PerformLayout()
        CType(Me.PIC_SSF_Standby, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_StarSystems.ResumeLayout(False)
        CType(Me.SRT_SS_Locations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_All1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SS_PIC_Allegiance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_FilterSystems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureNavigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_FilterMarkets.ResumeLayout(False)
        Me.FRM_FilterMarkets.PerformLayout()
        CType(Me.PIC_TMF_Standby, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_FilterLocations.ResumeLayout(False)
        Me.FRM_FilterLocations.PerformLayout()
        CType(Me.PIC_SLF_Standby, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
