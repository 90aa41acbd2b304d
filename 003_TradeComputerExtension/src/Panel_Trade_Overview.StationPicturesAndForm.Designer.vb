Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Trade_Overview))
        '
        'DES_PIC_LastUpdate
        '
        Me.DES_PIC_LastUpdate.Name = "DES_PIC_LastUpdate"
        Me.DES_PIC_LastUpdate.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_LastUpdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_LastUpdate.TabIndex = 2190
        Me.DES_PIC_LastUpdate.TabStop = False
        '
        'POS_PIC_Service2
        '
        Me.POS_PIC_Service2.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service2.Location = New System.Drawing.Point(114, 344)
        Me.POS_PIC_Service2.Name = "POS_PIC_Service2"
        Me.POS_PIC_Service2.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service2.TabIndex = 1320
        Me.POS_PIC_Service2.TabStop = False
        Me.POS_PIC_Service2.Visible = False
        '
        'POS_PIC_Service1
        '
        Me.POS_PIC_Service1.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service1.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Service1.Location = New System.Drawing.Point(68, 344)
        Me.POS_PIC_Service1.Name = "POS_PIC_Service1"
        Me.POS_PIC_Service1.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service1.TabIndex = 2197
        Me.POS_PIC_Service1.TabStop = False
        Me.POS_PIC_Service1.Visible = False
        '
        'POS_PIC_Service
        '
        Me.POS_PIC_Service.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Service.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Service.Location = New System.Drawing.Point(13, 344)
        Me.POS_PIC_Service.Name = "POS_PIC_Service"
        Me.POS_PIC_Service.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Service.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Service.TabIndex = 2195
        Me.POS_PIC_Service.TabStop = False
        '
        'DES_PIC_Distance
        '
        Me.DES_PIC_Distance.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Distance.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Distance.Location = New System.Drawing.Point(1248, 298)
        Me.DES_PIC_Distance.Name = "DES_PIC_Distance"
        Me.DES_PIC_Distance.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Distance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Distance.TabIndex = 2180
        Me.DES_PIC_Distance.TabStop = False
        '
        'POS_PIC_LastUpdate
        '
        Me.POS_PIC_LastUpdate.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_LastUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_LastUpdate.Location = New System.Drawing.Point(381, 298)
        Me.POS_PIC_LastUpdate.Name = "POS_PIC_LastUpdate"
        Me.POS_PIC_LastUpdate.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_LastUpdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_LastUpdate.TabIndex = 2190
        Me.POS_PIC_LastUpdate.TabStop = False
        '
        'DES_PIC_Allegiance
        '
        Me.DES_PIC_Allegiance.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Allegiance.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Allegiance.Location = New System.Drawing.Point(1248, 160)
        Me.DES_PIC_Allegiance.Name = "DES_PIC_Allegiance"
        Me.DES_PIC_Allegiance.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Allegiance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Allegiance.TabIndex = 2175
        Me.DES_PIC_Allegiance.TabStop = False
        '
        'DES_PIC_State
        '
        Me.DES_PIC_State.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_State.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_State.Location = New System.Drawing.Point(1647, 206)
        Me.DES_PIC_State.Name = "DES_PIC_State"
        Me.DES_PIC_State.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_State.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_State.TabIndex = 2170
        Me.DES_PIC_State.TabStop = False
        '
        'POS_PIC_Distance
        '
        Me.POS_PIC_Distance.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Distance.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Distance.Location = New System.Drawing.Point(13, 298)
        Me.POS_PIC_Distance.Name = "POS_PIC_Distance"
        Me.POS_PIC_Distance.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Distance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Distance.TabIndex = 2180
        Me.POS_PIC_Distance.TabStop = False
        '
        'DES_PIC_Faction
        '
        Me.DES_PIC_Faction.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Faction.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Faction.Location = New System.Drawing.Point(1248, 206)
        Me.DES_PIC_Faction.Name = "DES_PIC_Faction"
        Me.DES_PIC_Faction.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Faction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Faction.TabIndex = 2165
        Me.DES_PIC_Faction.TabStop = False
        '
        'POS_PIC_Allegiance
        '
        Me.POS_PIC_Allegiance.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Allegiance.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Allegiance.Location = New System.Drawing.Point(13, 160)
        Me.POS_PIC_Allegiance.Name = "POS_PIC_Allegiance"
        Me.POS_PIC_Allegiance.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Allegiance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Allegiance.TabIndex = 2175
        Me.POS_PIC_Allegiance.TabStop = False
        '
        'DES_PIC_Security
        '
        Me.DES_PIC_Security.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Security.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Security.Location = New System.Drawing.Point(1647, 252)
        Me.DES_PIC_Security.Name = "DES_PIC_Security"
        Me.DES_PIC_Security.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Security.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Security.TabIndex = 2160
        Me.DES_PIC_Security.TabStop = False
        '
        'POS_PIC_State
        '
        Me.POS_PIC_State.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_State.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_State.Location = New System.Drawing.Point(412, 206)
        Me.POS_PIC_State.Name = "POS_PIC_State"
        Me.POS_PIC_State.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_State.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_State.TabIndex = 2170
        Me.POS_PIC_State.TabStop = False
        '
        'DES_PIC_Government
        '
        Me.DES_PIC_Government.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Government.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Government.Location = New System.Drawing.Point(1248, 252)
        Me.DES_PIC_Government.Name = "DES_PIC_Government"
        Me.DES_PIC_Government.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_Government.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Government.TabIndex = 2155
        Me.DES_PIC_Government.TabStop = False
        '
        'DES_PIC_SEconomy
        '
        Me.DES_PIC_SEconomy.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_SEconomy.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_SEconomy.Location = New System.Drawing.Point(1447, 114)
        Me.DES_PIC_SEconomy.Name = "DES_PIC_SEconomy"
        Me.DES_PIC_SEconomy.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_SEconomy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_SEconomy.TabIndex = 2150
        Me.DES_PIC_SEconomy.TabStop = False
        '
        'POS_PIC_Faction
        '
        Me.POS_PIC_Faction.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Faction.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Faction.Location = New System.Drawing.Point(13, 206)
        Me.POS_PIC_Faction.Name = "POS_PIC_Faction"
        Me.POS_PIC_Faction.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Faction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Faction.TabIndex = 2165
        Me.POS_PIC_Faction.TabStop = False
        '
        'DES_PIC_PEconomy
        '
        Me.DES_PIC_PEconomy.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_PEconomy.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_PEconomy.Location = New System.Drawing.Point(1248, 114)
        Me.DES_PIC_PEconomy.Name = "DES_PIC_PEconomy"
        Me.DES_PIC_PEconomy.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_PEconomy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DES_PIC_PEconomy.TabIndex = 2141
        Me.DES_PIC_PEconomy.TabStop = False
        '
        'DES_PIC_StarSystem
        '
        Me.DES_PIC_StarSystem.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_StarSystem.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_StarSystem.Location = New System.Drawing.Point(1248, 68)
        Me.DES_PIC_StarSystem.Name = "DES_PIC_StarSystem"
        Me.DES_PIC_StarSystem.Size = New System.Drawing.Size(40, 40)
        Me.DES_PIC_StarSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_StarSystem.TabIndex = 2139
        Me.DES_PIC_StarSystem.TabStop = False
        '
        'DES_PIC_Station
        '
        Me.DES_PIC_Station.BackColor = System.Drawing.Color.Black
        Me.DES_PIC_Station.Cursor = System.Windows.Forms.Cursors.Default
        Me.DES_PIC_Station.Location = New System.Drawing.Point(1647, 68)
        Me.DES_PIC_Station.Name = "DES_PIC_Station"
        Me.DES_PIC_Station.Size = New System.Drawing.Size(210, 134)
        Me.DES_PIC_Station.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_PIC_Station.TabIndex = 1320
        Me.DES_PIC_Station.TabStop = False
        '
        'POS_PIC_Security
        '
        Me.POS_PIC_Security.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Security.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Security.Location = New System.Drawing.Point(412, 252)
        Me.POS_PIC_Security.Name = "POS_PIC_Security"
        Me.POS_PIC_Security.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Security.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Security.TabIndex = 2160
        Me.POS_PIC_Security.TabStop = False
        '
        'POS_PIC_Government
        '
        Me.POS_PIC_Government.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Government.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Government.Location = New System.Drawing.Point(13, 252)
        Me.POS_PIC_Government.Name = "POS_PIC_Government"
        Me.POS_PIC_Government.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_Government.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Government.TabIndex = 2155
        Me.POS_PIC_Government.TabStop = False
        '
        'POS_PIC_SEconomy
        '
        Me.POS_PIC_SEconomy.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_SEconomy.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_SEconomy.Location = New System.Drawing.Point(212, 114)
        Me.POS_PIC_SEconomy.Name = "POS_PIC_SEconomy"
        Me.POS_PIC_SEconomy.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_SEconomy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_SEconomy.TabIndex = 2150
        Me.POS_PIC_SEconomy.TabStop = False
        '
        'POS_PIC_PEconomy
        '
        Me.POS_PIC_PEconomy.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_PEconomy.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_PEconomy.Location = New System.Drawing.Point(13, 114)
        Me.POS_PIC_PEconomy.Name = "POS_PIC_PEconomy"
        Me.POS_PIC_PEconomy.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_PEconomy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.POS_PIC_PEconomy.TabIndex = 2141
        Me.POS_PIC_PEconomy.TabStop = False
        '
        'POS_PIC_StarSystem
        '
        Me.POS_PIC_StarSystem.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_StarSystem.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_StarSystem.Location = New System.Drawing.Point(13, 68)
        Me.POS_PIC_StarSystem.Name = "POS_PIC_StarSystem"
        Me.POS_PIC_StarSystem.Size = New System.Drawing.Size(40, 40)
        Me.POS_PIC_StarSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_StarSystem.TabIndex = 2139
        Me.POS_PIC_StarSystem.TabStop = False
        '
        'POS_PIC_Station
        '
        Me.POS_PIC_Station.BackColor = System.Drawing.Color.Black
        Me.POS_PIC_Station.Cursor = System.Windows.Forms.Cursors.Default
        Me.POS_PIC_Station.Location = New System.Drawing.Point(412, 68)
        Me.POS_PIC_Station.Name = "POS_PIC_Station"
        Me.POS_PIC_Station.Size = New System.Drawing.Size(210, 134)
        Me.POS_PIC_Station.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_PIC_Station.TabIndex = 1320
        Me.POS_PIC_Station.TabStop = False
        '
        'WaitForCalc
        '
        Me.WaitForCalc.BackColor = System.Drawing.Color.Black
        Me.WaitForCalc.Image = CType(resources.GetObject("WaitForCalc.Image"), System.Drawing.Image)
        Me.WaitForCalc.Location = New System.Drawing.Point(908, 395)
        Me.WaitForCalc.Name = "WaitForCalc"
        Me.WaitForCalc.Size = New System.Drawing.Size(28, 28)
        Me.WaitForCalc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WaitForCalc.TabIndex = 2228
        Me.WaitForCalc.TabStop = False
        '
        'Panel_Trade_Overview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(1872, 823)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WaitForCalc)
        Me.Controls.Add(Me.BTN_SelectItem)
        Me.Controls.Add(Me.FRM_FC)
        Me.Controls.Add(Me.FRM_FM)
        Me.Controls.Add(Me.BTN_FindCommodity)
        Me.Controls.Add(Me.DES_Pic_Illegal)
        Me.Controls.Add(Me.POS_Pic_Illegal)
        Me.Controls.Add(Me.DES_PIC_Service9)
        Me.Controls.Add(Me.DES_PIC_Service8)
        Me.Controls.Add(Me.POS_PIC_Service9)
        Me.Controls.Add(Me.POS_PIC_Service8)
        Me.Controls.Add(Me.FRM_DES_Shipyard)
        Me.Controls.Add(Me.FRM_POS_Shipyard)
        Me.Controls.Add(Me.FRM_DES_Outfitting)
        Me.Controls.Add(Me.FRM_POS_Outfitting)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.TXT_Advisor_Direction)
        Me.Controls.Add(Me.FRM_TA)
        Me.Controls.Add(Me.FRM_POS_Exports)
        Me.Controls.Add(Me.FRM_POS_Notes)
        Me.Controls.Add(Me.FRM_DES_Exports)
        Me.Controls.Add(Me.FRM_DES_Imports)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.FRM_POS_Imports)
        Me.Controls.Add(Me.DES_Value_Pad)
        Me.Controls.Add(Me.DES_TXT_Pad)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.POS_Value_Pad)
        Me.Controls.Add(Me.DES_PIC_Pad)
        Me.Controls.Add(Me.POS_TXT_Pad)
        Me.Controls.Add(Me.DES_PIC_Service7)
        Me.Controls.Add(Me.DES_PIC_Service6)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.DES_PIC_Service5)
        Me.Controls.Add(Me.DES_PIC_Service4)
        Me.Controls.Add(Me.POS_PIC_Pad)
        Me.Controls.Add(Me.DES_PIC_Service3)
        Me.Controls.Add(Me.DES_PIC_Service2)
        Me.Controls.Add(Me.POS_PIC_Service7)
        Me.Controls.Add(Me.DES_PIC_Service1)
        Me.Controls.Add(Me.POS_PIC_Service6)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.BTN_Rares)
        Me.Controls.Add(Me.DES_PIC_Service)
        Me.Controls.Add(Me.POS_PIC_Service5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DES_Value_LastUpdate)
        Me.Controls.Add(Me.POS_PIC_Service4)
        Me.Controls.Add(Me.DES_TXT_LastUpdate)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.POS_PIC_Service3)
        Me.Controls.Add(Me.DES_PIC_LastUpdate)
        Me.Controls.Add(Me.POS_PIC_Service2)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.POS_PIC_Service1)
        Me.Controls.Add(Me.DES_MarketType)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.POS_PIC_Service)
        Me.Controls.Add(Me.DES_Value_Distance)
        Me.Controls.Add(Me.POS_MarketType)
        Me.Controls.Add(Me.DES_TXT_Distance)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.POS_Value_LastUpdate)
        Me.Controls.Add(Me.DES_PIC_Distance)
        Me.Controls.Add(Me.POS_TXT_LastUpdate)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.DES_Value_Allegiance)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.DES_TXT_Allegiance)
        Me.Controls.Add(Me.POS_PIC_LastUpdate)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.DES_PIC_Allegiance)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.DES_Value_State)
        Me.Controls.Add(Me.DES_TXT_State)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DES_PIC_State)
        Me.Controls.Add(Me.POS_Value_Distance)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.POS_TXT_Distance)
        Me.Controls.Add(Me.DES_Value_Faction)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.DES_TXT_Faction)
        Me.Controls.Add(Me.POS_PIC_Distance)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DES_PIC_Faction)
        Me.Controls.Add(Me.POS_Value_Allegiance)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.POS_TXT_Allegiance)
        Me.Controls.Add(Me.DES_Value_Security)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DES_TXT_Security)
        Me.Controls.Add(Me.POS_PIC_Allegiance)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.DES_PIC_Security)
        Me.Controls.Add(Me.POS_Value_State)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.POS_TXT_State)
        Me.Controls.Add(Me.DES_Value_Government)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.DES_TXT_Government)
        Me.Controls.Add(Me.POS_PIC_State)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.DES_PIC_Government)
        Me.Controls.Add(Me.POS_Value_Faction)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.POS_TXT_Faction)
        Me.Controls.Add(Me.DES_Value_SEconomy)
        Me.Controls.Add(Me.DES_Market)
        Me.Controls.Add(Me.DES_TXT_SEconomy)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.DES_PIC_SEconomy)
        Me.Controls.Add(Me.POS_PIC_Faction)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.FRM_DES_Notes)
        Me.Controls.Add(Me.DES_Value_PEconomy)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DES_TXT_PEconomy)
        Me.Controls.Add(Me.BTN_SYard)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.POS_Value_Security)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.BTN_Outfit)
        Me.Controls.Add(Me.DES_Value_StarSystem)
        Me.Controls.Add(Me.POS_TXT_Security)
        Me.Controls.Add(Me.DES_TXT_StarSystem)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.DES_PIC_PEconomy)
        Me.Controls.Add(Me.BTN_FindMarket)
        Me.Controls.Add(Me.DES_PIC_StarSystem)
        Me.Controls.Add(Me.DES_PIC_Station)
        Me.Controls.Add(Me.POS_PIC_Security)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.POS_Value_Government)
        Me.Controls.Add(Me.BTN_Next)
        Me.Controls.Add(Me.POS_TXT_Government)
        Me.Controls.Add(Me.BTN_Prev)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.POS_PIC_Government)
        Me.Controls.Add(Me.BTN_BestBuy)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.BTN_DES_Shipyard)
        Me.Controls.Add(Me.POS_Value_SEconomy)
        Me.Controls.Add(Me.BTN_BestSell)
        Me.Controls.Add(Me.POS_TXT_SEconomy)
        Me.Controls.Add(Me.BTN_DES_Outfitting)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.BTN_DES_Notes)
        Me.Controls.Add(Me.POS_PIC_SEconomy)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BTN_DES_Exports)
        Me.Controls.Add(Me.POS_Value_PEconomy)
        Me.Controls.Add(Me.BTN_DES_Imports)
        Me.Controls.Add(Me.POS_TXT_PEconomy)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.TXT_Advisor)
        Me.Controls.Add(Me.POS_Value_StarSystem)
        Me.Controls.Add(Me.POS_TXT_StarSystem)
        Me.Controls.Add(Me.Label127)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.TXT_DES_Details)
        Me.Controls.Add(Me.POS_PIC_PEconomy)
        Me.Controls.Add(Me.BTN_POS_Shipyard)
        Me.Controls.Add(Me.POS_PIC_StarSystem)
        Me.Controls.Add(Me.POS_PIC_Station)
        Me.Controls.Add(Me.BTN_POS_Outfitting)
        Me.Controls.Add(Me.BTN_POS_Notes)
        Me.Controls.Add(Me.BTN_POS_Exports)
        Me.Controls.Add(Me.BTN_POS_Imports)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TXT_POS_Details)
        Me.Controls.Add(Me.POS_Market)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.LB_Data)
        Me.Controls.Add(Me.Options_Border)
        Me.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Trade_Overview"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1872; 823"
        Me.Text = "Panel_TradeOverview"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.FRM_POS_Notes.ResumeLayout(False)
        Me.FRM_POS_Notes.PerformLayout()
        Me.FRM_POS_Exports.ResumeLayout(False)
        CType(Me.POS_Export_Icon10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Export_Icon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Exports_TypeIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_POS_Outfitting.ResumeLayout(False)
        Me.FRM_POS_Shipyard.ResumeLayout(False)
        Me.FRM_DES_Shipyard.ResumeLayout(False)
        Me.FRM_DES_Outfitting.ResumeLayout(False)
        Me.FRM_DES_Notes.ResumeLayout(False)
        Me.FRM_DES_Notes.PerformLayout()
        Me.FRM_POS_Imports.ResumeLayout(False)
        CType(Me.POS_Import_Icon10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Import_Icon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Imports_TypeIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_DES_Imports.ResumeLayout(False)
        CType(Me.DES_Import_Icon10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Import_Icon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Imports_TypeIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_DES_Exports.ResumeLayout(False)
        CType(Me.DES_Export_Icon10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Export_Icon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_Exports_TypeIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_TA.ResumeLayout(False)
        CType(Me.TA_Icon10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_Icon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TA_TypeIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_FM.ResumeLayout(False)
        CType(Me.BTN_FM_Shopping, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_FC.ResumeLayout(False)
        CType(Me.DES_Pic_Illegal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_Pic_Illegal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Pad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Pad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Service, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_LastUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Service, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Distance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_LastUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Allegiance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_State, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Distance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Faction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Allegiance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Security, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_State, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Government, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_SEconomy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Faction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_PEconomy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_StarSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_PIC_Station, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Security, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Government, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_SEconomy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_PEconomy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_StarSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_PIC_Station, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
