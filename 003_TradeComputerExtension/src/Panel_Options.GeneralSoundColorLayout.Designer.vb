Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Options))
        Me.Label_DailyBackup.ForeColor = System.Drawing.Color.White
        Me.Label_DailyBackup.Location = New System.Drawing.Point(38, 435)
        Me.Label_DailyBackup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_DailyBackup.Name = "Label_DailyBackup"
        Me.Label_DailyBackup.Size = New System.Drawing.Size(681, 23)
        Me.Label_DailyBackup.TabIndex = 1333
        Me.Label_DailyBackup.Text = "DAILY LOCAL BACKUP"
        Me.Label_DailyBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_DailyBackup
        '
        Me.OPT_DailyBackup.BackColor = System.Drawing.Color.Black
        Me.OPT_DailyBackup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_DailyBackup.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_DailyBackup.ForeColor = System.Drawing.Color.Black
        Me.OPT_DailyBackup.Location = New System.Drawing.Point(16, 439)
        Me.OPT_DailyBackup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_DailyBackup.Name = "OPT_DailyBackup"
        Me.OPT_DailyBackup.Size = New System.Drawing.Size(14, 14)
        Me.OPT_DailyBackup.TabIndex = 1334
        Me.OPT_DailyBackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label167.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.White
        Me.Label167.Location = New System.Drawing.Point(14, 369)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(706, 2)
        Me.Label167.TabIndex = 1306
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_AutoHideUI
        '
        Me.Label_AutoHideUI.BackColor = System.Drawing.Color.Black
        Me.Label_AutoHideUI.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AutoHideUI.ForeColor = System.Drawing.Color.White
        Me.Label_AutoHideUI.Location = New System.Drawing.Point(38, 383)
        Me.Label_AutoHideUI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_AutoHideUI.Name = "Label_AutoHideUI"
        Me.Label_AutoHideUI.Size = New System.Drawing.Size(681, 23)
        Me.Label_AutoHideUI.TabIndex = 1304
        Me.Label_AutoHideUI.Text = "AUTO HIDE UI ON INTERDICTIONS"
        Me.Label_AutoHideUI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_AutoHideUI
        '
        Me.OPT_AutoHideUI.BackColor = System.Drawing.Color.Black
        Me.OPT_AutoHideUI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_AutoHideUI.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_AutoHideUI.ForeColor = System.Drawing.Color.Black
        Me.OPT_AutoHideUI.Location = New System.Drawing.Point(16, 387)
        Me.OPT_AutoHideUI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_AutoHideUI.Name = "OPT_AutoHideUI"
        Me.OPT_AutoHideUI.Size = New System.Drawing.Size(14, 14)
        Me.OPT_AutoHideUI.TabIndex = 1305
        Me.OPT_AutoHideUI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label164.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.White
        Me.Label164.Location = New System.Drawing.Point(13, 319)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(706, 2)
        Me.Label164.TabIndex = 1303
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_AutoConnect
        '
        Me.Label_AutoConnect.BackColor = System.Drawing.Color.Black
        Me.Label_AutoConnect.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AutoConnect.ForeColor = System.Drawing.Color.White
        Me.Label_AutoConnect.Location = New System.Drawing.Point(38, 335)
        Me.Label_AutoConnect.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_AutoConnect.Name = "Label_AutoConnect"
        Me.Label_AutoConnect.Size = New System.Drawing.Size(681, 23)
        Me.Label_AutoConnect.TabIndex = 1301
        Me.Label_AutoConnect.Text = "AUTO CONNECT WHEN DOCKED"
        Me.Label_AutoConnect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_AutoConnect
        '
        Me.OPT_AutoConnect.BackColor = System.Drawing.Color.Black
        Me.OPT_AutoConnect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_AutoConnect.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_AutoConnect.ForeColor = System.Drawing.Color.Black
        Me.OPT_AutoConnect.Location = New System.Drawing.Point(16, 339)
        Me.OPT_AutoConnect.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_AutoConnect.Name = "OPT_AutoConnect"
        Me.OPT_AutoConnect.Size = New System.Drawing.Size(14, 14)
        Me.OPT_AutoConnect.TabIndex = 1302
        Me.OPT_AutoConnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(13, 269)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(706, 2)
        Me.Label23.TabIndex = 1300
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Quickstart
        '
        Me.Label_Quickstart.BackColor = System.Drawing.Color.Black
        Me.Label_Quickstart.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Quickstart.ForeColor = System.Drawing.Color.White
        Me.Label_Quickstart.Location = New System.Drawing.Point(38, 285)
        Me.Label_Quickstart.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Quickstart.Name = "Label_Quickstart"
        Me.Label_Quickstart.Size = New System.Drawing.Size(681, 23)
        Me.Label_Quickstart.TabIndex = 1298
        Me.Label_Quickstart.Text = "BYPASS LAUNCHER ON START"
        Me.Label_Quickstart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Quickstart
        '
        Me.OPT_Quickstart.BackColor = System.Drawing.Color.Black
        Me.OPT_Quickstart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Quickstart.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Quickstart.ForeColor = System.Drawing.Color.Black
        Me.OPT_Quickstart.Location = New System.Drawing.Point(16, 289)
        Me.OPT_Quickstart.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Quickstart.Name = "OPT_Quickstart"
        Me.OPT_Quickstart.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Quickstart.TabIndex = 1299
        Me.OPT_Quickstart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(13, 219)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(706, 2)
        Me.Label20.TabIndex = 1297
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ExportStars
        '
        Me.Label_ExportStars.BackColor = System.Drawing.Color.Black
        Me.Label_ExportStars.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ExportStars.ForeColor = System.Drawing.Color.White
        Me.Label_ExportStars.Location = New System.Drawing.Point(38, 235)
        Me.Label_ExportStars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ExportStars.Name = "Label_ExportStars"
        Me.Label_ExportStars.Size = New System.Drawing.Size(681, 23)
        Me.Label_ExportStars.TabIndex = 1295
        Me.Label_ExportStars.Text = "EXPORT VISITED STAR SYSTEMS TO ELITE DANGEROUS ON EXIT"
        Me.Label_ExportStars.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ExportStars
        '
        Me.OPT_ExportStars.BackColor = System.Drawing.Color.Black
        Me.OPT_ExportStars.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ExportStars.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ExportStars.ForeColor = System.Drawing.Color.Black
        Me.OPT_ExportStars.Location = New System.Drawing.Point(16, 239)
        Me.OPT_ExportStars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ExportStars.Name = "OPT_ExportStars"
        Me.OPT_ExportStars.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ExportStars.TabIndex = 1296
        Me.OPT_ExportStars.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(13, 169)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(706, 2)
        Me.Label19.TabIndex = 433
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Clock24H
        '
        Me.OPT_Clock24H.BackColor = System.Drawing.Color.Black
        Me.OPT_Clock24H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Clock24H.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Clock24H.ForeColor = System.Drawing.Color.Black
        Me.OPT_Clock24H.Location = New System.Drawing.Point(376, 139)
        Me.OPT_Clock24H.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Clock24H.Name = "OPT_Clock24H"
        Me.OPT_Clock24H.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Clock24H.TabIndex = 1294
        Me.OPT_Clock24H.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Clock24H
        '
        Me.Label_Clock24H.BackColor = System.Drawing.Color.Black
        Me.Label_Clock24H.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Clock24H.ForeColor = System.Drawing.Color.White
        Me.Label_Clock24H.Location = New System.Drawing.Point(398, 135)
        Me.Label_Clock24H.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Clock24H.Name = "Label_Clock24H"
        Me.Label_Clock24H.Size = New System.Drawing.Size(57, 23)
        Me.Label_Clock24H.TabIndex = 1293
        Me.Label_Clock24H.Text = "24H"
        Me.Label_Clock24H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Clock12H
        '
        Me.OPT_Clock12H.BackColor = System.Drawing.Color.Black
        Me.OPT_Clock12H.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Clock12H.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Clock12H.ForeColor = System.Drawing.Color.Black
        Me.OPT_Clock12H.Location = New System.Drawing.Point(300, 139)
        Me.OPT_Clock12H.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Clock12H.Name = "OPT_Clock12H"
        Me.OPT_Clock12H.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Clock12H.TabIndex = 1292
        Me.OPT_Clock12H.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Clock12H
        '
        Me.Label_Clock12H.BackColor = System.Drawing.Color.Black
        Me.Label_Clock12H.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Clock12H.ForeColor = System.Drawing.Color.White
        Me.Label_Clock12H.Location = New System.Drawing.Point(322, 135)
        Me.Label_Clock12H.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Clock12H.Name = "Label_Clock12H"
        Me.Label_Clock12H.Size = New System.Drawing.Size(59, 23)
        Me.Label_Clock12H.TabIndex = 1291
        Me.Label_Clock12H.Text = "12H"
        Me.Label_Clock12H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ClockUTC
        '
        Me.OPT_ClockUTC.BackColor = System.Drawing.Color.Black
        Me.OPT_ClockUTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ClockUTC.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ClockUTC.ForeColor = System.Drawing.Color.Black
        Me.OPT_ClockUTC.Location = New System.Drawing.Point(184, 139)
        Me.OPT_ClockUTC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ClockUTC.Name = "OPT_ClockUTC"
        Me.OPT_ClockUTC.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ClockUTC.TabIndex = 1290
        Me.OPT_ClockUTC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ClockUTC
        '
        Me.Label_ClockUTC.BackColor = System.Drawing.Color.Black
        Me.Label_ClockUTC.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ClockUTC.ForeColor = System.Drawing.Color.White
        Me.Label_ClockUTC.Location = New System.Drawing.Point(206, 135)
        Me.Label_ClockUTC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ClockUTC.Name = "Label_ClockUTC"
        Me.Label_ClockUTC.Size = New System.Drawing.Size(65, 23)
        Me.Label_ClockUTC.TabIndex = 1289
        Me.Label_ClockUTC.Text = "UTC"
        Me.Label_ClockUTC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ClockLocal
        '
        Me.OPT_ClockLocal.BackColor = System.Drawing.Color.Black
        Me.OPT_ClockLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ClockLocal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ClockLocal.ForeColor = System.Drawing.Color.Black
        Me.OPT_ClockLocal.Location = New System.Drawing.Point(55, 139)
        Me.OPT_ClockLocal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ClockLocal.Name = "OPT_ClockLocal"
        Me.OPT_ClockLocal.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ClockLocal.TabIndex = 1288
        Me.OPT_ClockLocal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ClockLocal
        '
        Me.Label_ClockLocal.BackColor = System.Drawing.Color.Black
        Me.Label_ClockLocal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ClockLocal.ForeColor = System.Drawing.Color.White
        Me.Label_ClockLocal.Location = New System.Drawing.Point(77, 135)
        Me.Label_ClockLocal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ClockLocal.Name = "Label_ClockLocal"
        Me.Label_ClockLocal.Size = New System.Drawing.Size(99, 23)
        Me.Label_ClockLocal.TabIndex = 1287
        Me.Label_ClockLocal.Text = "LOCAL"
        Me.Label_ClockLocal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Keybinds
        '
        Me.BTN_Keybinds.BackColor = System.Drawing.Color.Black
        Me.BTN_Keybinds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Keybinds.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Keybinds.ForeColor = System.Drawing.Color.White
        Me.BTN_Keybinds.Location = New System.Drawing.Point(12, 360)
        Me.BTN_Keybinds.Name = "BTN_Keybinds"
        Me.BTN_Keybinds.Size = New System.Drawing.Size(200, 29)
        Me.BTN_Keybinds.TabIndex = 433
        Me.BTN_Keybinds.Text = "KEYBINDS"
        Me.BTN_Keybinds.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Sound
        '
        Me.FRM_Sound.BackColor = System.Drawing.Color.Black
        Me.FRM_Sound.Controls.Add(Me.VolumeBar)
        Me.FRM_Sound.Controls.Add(Me.Value_VolumeLevel)
        Me.FRM_Sound.Controls.Add(Me.Label33)
        Me.FRM_Sound.Controls.Add(Me.Label_Volume)
        Me.FRM_Sound.Controls.Add(Me.Label_SoundFX)
        Me.FRM_Sound.Controls.Add(Me.OPT_SoundFX)
        Me.FRM_Sound.Controls.Add(Me.Label_Text2Speech)
        Me.FRM_Sound.Controls.Add(Me.OPT_Text2Speech)
        Me.FRM_Sound.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Sound.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Sound.Location = New System.Drawing.Point(225, 30)
        Me.FRM_Sound.Name = "FRM_Sound"
        Me.FRM_Sound.Size = New System.Drawing.Size(733, 484)
        Me.FRM_Sound.TabIndex = 1301
        Me.FRM_Sound.TabStop = False
        Me.FRM_Sound.Text = " SOUND "
        '
        'VolumeBar
        '
        Me.VolumeBar.LargeChange = 10
        Me.VolumeBar.Location = New System.Drawing.Point(222, 43)
        Me.VolumeBar.Maximum = 100
        Me.VolumeBar.Name = "VolumeBar"
        Me.VolumeBar.Size = New System.Drawing.Size(427, 69)
        Me.VolumeBar.TabIndex = 1289
        Me.VolumeBar.TabStop = False
        Me.VolumeBar.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Value_VolumeLevel
        '
        Me.Value_VolumeLevel.BackColor = System.Drawing.Color.Black
        Me.Value_VolumeLevel.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_VolumeLevel.ForeColor = System.Drawing.Color.White
        Me.Value_VolumeLevel.Location = New System.Drawing.Point(656, 53)
        Me.Value_VolumeLevel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_VolumeLevel.Name = "Value_VolumeLevel"
        Me.Value_VolumeLevel.Size = New System.Drawing.Size(64, 23)
        Me.Value_VolumeLevel.TabIndex = 1288
        Me.Value_VolumeLevel.Text = "100 %"
        Me.Value_VolumeLevel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(14, 90)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(706, 2)
        Me.Label33.TabIndex = 433
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Volume
        '
        Me.Label_Volume.BackColor = System.Drawing.Color.Black
        Me.Label_Volume.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Volume.ForeColor = System.Drawing.Color.White
        Me.Label_Volume.Location = New System.Drawing.Point(78, 56)
        Me.Label_Volume.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Volume.Name = "Label_Volume"
        Me.Label_Volume.Size = New System.Drawing.Size(145, 23)
        Me.Label_Volume.TabIndex = 1287
        Me.Label_Volume.Text = "VOLUME"
        Me.Label_Volume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_SoundFX
        '
        Me.Label_SoundFX.BackColor = System.Drawing.Color.Black
        Me.Label_SoundFX.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SoundFX.ForeColor = System.Drawing.Color.White
        Me.Label_SoundFX.Location = New System.Drawing.Point(39, 26)
        Me.Label_SoundFX.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_SoundFX.Name = "Label_SoundFX"
        Me.Label_SoundFX.Size = New System.Drawing.Size(170, 23)
        Me.Label_SoundFX.TabIndex = 455
        Me.Label_SoundFX.Text = "SOUND EFFECTS"
        Me.Label_SoundFX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_SoundFX
        '
        Me.OPT_SoundFX.BackColor = System.Drawing.Color.Black
        Me.OPT_SoundFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_SoundFX.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_SoundFX.ForeColor = System.Drawing.Color.Black
        Me.OPT_SoundFX.Location = New System.Drawing.Point(17, 30)
        Me.OPT_SoundFX.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_SoundFX.Name = "OPT_SoundFX"
        Me.OPT_SoundFX.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_SoundFX.Size = New System.Drawing.Size(14, 14)
        Me.OPT_SoundFX.TabIndex = 456
        Me.OPT_SoundFX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Text2Speech
        '
        Me.Label_Text2Speech.BackColor = System.Drawing.Color.Black
        Me.Label_Text2Speech.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Text2Speech.ForeColor = System.Drawing.Color.White
        Me.Label_Text2Speech.Location = New System.Drawing.Point(39, 106)
        Me.Label_Text2Speech.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Text2Speech.Name = "Label_Text2Speech"
        Me.Label_Text2Speech.Size = New System.Drawing.Size(681, 23)
        Me.Label_Text2Speech.TabIndex = 17
        Me.Label_Text2Speech.Text = "TEXT-TO-SPEECH"
        Me.Label_Text2Speech.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Text2Speech
        '
        Me.OPT_Text2Speech.BackColor = System.Drawing.Color.Black
        Me.OPT_Text2Speech.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Text2Speech.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Text2Speech.ForeColor = System.Drawing.Color.Black
        Me.OPT_Text2Speech.Location = New System.Drawing.Point(17, 110)
        Me.OPT_Text2Speech.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Text2Speech.Name = "OPT_Text2Speech"
        Me.OPT_Text2Speech.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Text2Speech.TabIndex = 415
        Me.OPT_Text2Speech.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Color
        '
        Me.FRM_Color.BackColor = System.Drawing.Color.Black
        Me.FRM_Color.Controls.Add(Me.Value_ColorExplored_B)
        Me.FRM_Color.Controls.Add(Me.Value_ColorExplored_G)
        Me.FRM_Color.Controls.Add(Me.Value_ColorExplored_R)
        Me.FRM_Color.Controls.Add(Me.Label_RGB5)
        Me.FRM_Color.Controls.Add(Me.Label_ColorExplored)
        Me.FRM_Color.Controls.Add(Me.BTN_ColorExplored)
        Me.FRM_Color.Controls.Add(Me.BTN_ResetColorExplored)
        Me.FRM_Color.Controls.Add(Me.Value_ColorScanned_B)
        Me.FRM_Color.Controls.Add(Me.Value_ColorScanned_G)
        Me.FRM_Color.Controls.Add(Me.Value_ColorScanned_R)
        Me.FRM_Color.Controls.Add(Me.Label_RGB4)
        Me.FRM_Color.Controls.Add(Me.Value_ColorVisited_B)
        Me.FRM_Color.Controls.Add(Me.Value_ColorVisited_G)
        Me.FRM_Color.Controls.Add(Me.Value_ColorVisited_R)
        Me.FRM_Color.Controls.Add(Me.Label_RGB3)
        Me.FRM_Color.Controls.Add(Me.Label_ColorScanned)
        Me.FRM_Color.Controls.Add(Me.Label_ColorVisited)
        Me.FRM_Color.Controls.Add(Me.BTN_ColorVisited)
        Me.FRM_Color.Controls.Add(Me.BTN_ColorScanned)
        Me.FRM_Color.Controls.Add(Me.BTN_ResetColorVisited)
        Me.FRM_Color.Controls.Add(Me.BTN_ResetColorScanned)
        Me.FRM_Color.Controls.Add(Me.Value_SColor_B)
        Me.FRM_Color.Controls.Add(Me.Value_SColor_G)
        Me.FRM_Color.Controls.Add(Me.Value_SColor_R)
        Me.FRM_Color.Controls.Add(Me.Label_RGB2)
        Me.FRM_Color.Controls.Add(Me.Value_PColor_B)
        Me.FRM_Color.Controls.Add(Me.Value_PColor_G)
        Me.FRM_Color.Controls.Add(Me.Value_PColor_R)
        Me.FRM_Color.Controls.Add(Me.Label_RGB)
        Me.FRM_Color.Controls.Add(Me.Label_StateColor)
        Me.FRM_Color.Controls.Add(Me.OPT_StateColor)
        Me.FRM_Color.Controls.Add(Me.Label29)
        Me.FRM_Color.Controls.Add(Me.Label_SColor)
        Me.FRM_Color.Controls.Add(Me.Label_PColor)
        Me.FRM_Color.Controls.Add(Me.BTN_PColor)
        Me.FRM_Color.Controls.Add(Me.BTN_SColor)
        Me.FRM_Color.Controls.Add(Me.BTN_ResetPColor)
        Me.FRM_Color.Controls.Add(Me.BTN_ResetSColor)
        Me.FRM_Color.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Color.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Color.Location = New System.Drawing.Point(225, 30)
        Me.FRM_Color.Name = "FRM_Color"
        Me.FRM_Color.Size = New System.Drawing.Size(733, 484)
        Me.FRM_Color.TabIndex = 1302
        Me.FRM_Color.TabStop = False
        Me.FRM_Color.Text = " COLOR "
        '
        'Value_ColorExplored_B
        '
        Me.Value_ColorExplored_B.BackColor = System.Drawing.Color.Black
        Me.Value_ColorExplored_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorExplored_B.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorExplored_B.ForeColor = System.Drawing.Color.White
        Me.Value_ColorExplored_B.Location = New System.Drawing.Point(668, 297)
        Me.Value_ColorExplored_B.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorExplored_B.Name = "Value_ColorExplored_B"
        Me.Value_ColorExplored_B.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorExplored_B.TabIndex = 492
        Me.Value_ColorExplored_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ColorExplored_G
        '
        Me.Value_ColorExplored_G.BackColor = System.Drawing.Color.Black
        Me.Value_ColorExplored_G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorExplored_G.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorExplored_G.ForeColor = System.Drawing.Color.White
        Me.Value_ColorExplored_G.Location = New System.Drawing.Point(611, 297)
        Me.Value_ColorExplored_G.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorExplored_G.Name = "Value_ColorExplored_G"
        Me.Value_ColorExplored_G.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorExplored_G.TabIndex = 491
        Me.Value_ColorExplored_G.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ColorExplored_R
        '
        Me.Value_ColorExplored_R.BackColor = System.Drawing.Color.Black
        Me.Value_ColorExplored_R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorExplored_R.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorExplored_R.ForeColor = System.Drawing.Color.White
        Me.Value_ColorExplored_R.Location = New System.Drawing.Point(554, 297)
        Me.Value_ColorExplored_R.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorExplored_R.Name = "Value_ColorExplored_R"
        Me.Value_ColorExplored_R.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorExplored_R.TabIndex = 490
        Me.Value_ColorExplored_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_RGB5
        '
        Me.Label_RGB5.BackColor = System.Drawing.Color.Black
        Me.Label_RGB5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RGB5.ForeColor = System.Drawing.Color.White
        Me.Label_RGB5.Location = New System.Drawing.Point(497, 297)
        Me.Label_RGB5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RGB5.Name = "Label_RGB5"
        Me.Label_RGB5.Size = New System.Drawing.Size(49, 23)
        Me.Label_RGB5.TabIndex = 489
        Me.Label_RGB5.Text = "RGB"
        Me.Label_RGB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ColorExplored
        '
        Me.Label_ColorExplored.BackColor = System.Drawing.Color.Black
        Me.Label_ColorExplored.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ColorExplored.ForeColor = System.Drawing.Color.White
        Me.Label_ColorExplored.Location = New System.Drawing.Point(497, 224)
        Me.Label_ColorExplored.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ColorExplored.Name = "Label_ColorExplored"
        Me.Label_ColorExplored.Size = New System.Drawing.Size(220, 23)
        Me.Label_ColorExplored.TabIndex = 488
        Me.Label_ColorExplored.Text = "EXLORED"
        Me.Label_ColorExplored.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ColorExplored
        '
        Me.BTN_ColorExplored.BackColor = System.Drawing.Color.DarkGreen
        Me.BTN_ColorExplored.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ColorExplored.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ColorExplored.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ColorExplored.Location = New System.Drawing.Point(497, 254)
        Me.BTN_ColorExplored.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ColorExplored.Name = "BTN_ColorExplored"
        Me.BTN_ColorExplored.Size = New System.Drawing.Size(220, 32)
        Me.BTN_ColorExplored.TabIndex = 486
        Me.BTN_ColorExplored.Text = "CHANGE"
        Me.BTN_ColorExplored.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ResetColorExplored
        '
        Me.BTN_ResetColorExplored.BackColor = System.Drawing.Color.Black
        Me.BTN_ResetColorExplored.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ResetColorExplored.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ResetColorExplored.ForeColor = System.Drawing.Color.White
        Me.BTN_ResetColorExplored.Location = New System.Drawing.Point(497, 332)
        Me.BTN_ResetColorExplored.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ResetColorExplored.Name = "BTN_ResetColorExplored"
        Me.BTN_ResetColorExplored.Size = New System.Drawing.Size(220, 19)
        Me.BTN_ResetColorExplored.TabIndex = 487
        Me.BTN_ResetColorExplored.Text = "RESET"
        Me.BTN_ResetColorExplored.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ColorScanned_B
        '
        Me.Value_ColorScanned_B.BackColor = System.Drawing.Color.Black
        Me.Value_ColorScanned_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorScanned_B.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorScanned_B.ForeColor = System.Drawing.Color.White
        Me.Value_ColorScanned_B.Location = New System.Drawing.Point(427, 297)
        Me.Value_ColorScanned_B.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorScanned_B.Name = "Value_ColorScanned_B"
        Me.Value_ColorScanned_B.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorScanned_B.TabIndex = 485
        Me.Value_ColorScanned_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ColorScanned_G
        '
        Me.Value_ColorScanned_G.BackColor = System.Drawing.Color.Black
        Me.Value_ColorScanned_G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorScanned_G.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorScanned_G.ForeColor = System.Drawing.Color.White
        Me.Value_ColorScanned_G.Location = New System.Drawing.Point(370, 297)
        Me.Value_ColorScanned_G.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorScanned_G.Name = "Value_ColorScanned_G"
        Me.Value_ColorScanned_G.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorScanned_G.TabIndex = 484
        Me.Value_ColorScanned_G.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ColorScanned_R
        '
        Me.Value_ColorScanned_R.BackColor = System.Drawing.Color.Black
        Me.Value_ColorScanned_R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorScanned_R.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorScanned_R.ForeColor = System.Drawing.Color.White
        Me.Value_ColorScanned_R.Location = New System.Drawing.Point(313, 297)
        Me.Value_ColorScanned_R.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorScanned_R.Name = "Value_ColorScanned_R"
        Me.Value_ColorScanned_R.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorScanned_R.TabIndex = 483
        Me.Value_ColorScanned_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_RGB4
        '
        Me.Label_RGB4.BackColor = System.Drawing.Color.Black
        Me.Label_RGB4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RGB4.ForeColor = System.Drawing.Color.White
        Me.Label_RGB4.Location = New System.Drawing.Point(256, 297)
        Me.Label_RGB4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RGB4.Name = "Label_RGB4"
        Me.Label_RGB4.Size = New System.Drawing.Size(49, 23)
        Me.Label_RGB4.TabIndex = 482
        Me.Label_RGB4.Text = "RGB"
        Me.Label_RGB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ColorVisited_B
        '
        Me.Value_ColorVisited_B.BackColor = System.Drawing.Color.Black
        Me.Value_ColorVisited_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorVisited_B.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorVisited_B.ForeColor = System.Drawing.Color.White
        Me.Value_ColorVisited_B.Location = New System.Drawing.Point(186, 297)
        Me.Value_ColorVisited_B.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorVisited_B.Name = "Value_ColorVisited_B"
        Me.Value_ColorVisited_B.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorVisited_B.TabIndex = 481
        Me.Value_ColorVisited_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ColorVisited_G
        '
        Me.Value_ColorVisited_G.BackColor = System.Drawing.Color.Black
        Me.Value_ColorVisited_G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorVisited_G.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorVisited_G.ForeColor = System.Drawing.Color.White
        Me.Value_ColorVisited_G.Location = New System.Drawing.Point(129, 297)
        Me.Value_ColorVisited_G.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorVisited_G.Name = "Value_ColorVisited_G"
        Me.Value_ColorVisited_G.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorVisited_G.TabIndex = 480
        Me.Value_ColorVisited_G.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_ColorVisited_R
        '
        Me.Value_ColorVisited_R.BackColor = System.Drawing.Color.Black
        Me.Value_ColorVisited_R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ColorVisited_R.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ColorVisited_R.ForeColor = System.Drawing.Color.White
        Me.Value_ColorVisited_R.Location = New System.Drawing.Point(72, 297)
        Me.Value_ColorVisited_R.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ColorVisited_R.Name = "Value_ColorVisited_R"
        Me.Value_ColorVisited_R.Size = New System.Drawing.Size(49, 23)
        Me.Value_ColorVisited_R.TabIndex = 479
        Me.Value_ColorVisited_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_RGB3
        '
        Me.Label_RGB3.BackColor = System.Drawing.Color.Black
        Me.Label_RGB3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RGB3.ForeColor = System.Drawing.Color.White
        Me.Label_RGB3.Location = New System.Drawing.Point(15, 297)
        Me.Label_RGB3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RGB3.Name = "Label_RGB3"
        Me.Label_RGB3.Size = New System.Drawing.Size(49, 23)
        Me.Label_RGB3.TabIndex = 478
        Me.Label_RGB3.Text = "RGB"
        Me.Label_RGB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ColorScanned
        '
        Me.Label_ColorScanned.BackColor = System.Drawing.Color.Black
        Me.Label_ColorScanned.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ColorScanned.ForeColor = System.Drawing.Color.White
        Me.Label_ColorScanned.Location = New System.Drawing.Point(256, 224)
        Me.Label_ColorScanned.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ColorScanned.Name = "Label_ColorScanned"
        Me.Label_ColorScanned.Size = New System.Drawing.Size(220, 23)
        Me.Label_ColorScanned.TabIndex = 477
        Me.Label_ColorScanned.Text = "SCANNED"
        Me.Label_ColorScanned.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ColorVisited
        '
        Me.Label_ColorVisited.BackColor = System.Drawing.Color.Black
        Me.Label_ColorVisited.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ColorVisited.ForeColor = System.Drawing.Color.White
        Me.Label_ColorVisited.Location = New System.Drawing.Point(15, 224)
        Me.Label_ColorVisited.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ColorVisited.Name = "Label_ColorVisited"
        Me.Label_ColorVisited.Size = New System.Drawing.Size(220, 23)
        Me.Label_ColorVisited.TabIndex = 476
        Me.Label_ColorVisited.Text = "VISITED"
        Me.Label_ColorVisited.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ColorVisited
        '
        Me.BTN_ColorVisited.BackColor = System.Drawing.Color.Yellow
        Me.BTN_ColorVisited.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ColorVisited.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ColorVisited.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ColorVisited.Location = New System.Drawing.Point(15, 254)
        Me.BTN_ColorVisited.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ColorVisited.Name = "BTN_ColorVisited"
        Me.BTN_ColorVisited.Size = New System.Drawing.Size(220, 30)
        Me.BTN_ColorVisited.TabIndex = 472
        Me.BTN_ColorVisited.Text = "CHANGE"
        Me.BTN_ColorVisited.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ColorScanned
        '
        Me.BTN_ColorScanned.BackColor = System.Drawing.Color.DarkOliveGreen
        Me.BTN_ColorScanned.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ColorScanned.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ColorScanned.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ColorScanned.Location = New System.Drawing.Point(256, 254)
        Me.BTN_ColorScanned.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ColorScanned.Name = "BTN_ColorScanned"
        Me.BTN_ColorScanned.Size = New System.Drawing.Size(220, 32)
        Me.BTN_ColorScanned.TabIndex = 473
        Me.BTN_ColorScanned.Text = "CHANGE"
        Me.BTN_ColorScanned.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ResetColorVisited
        '
        Me.BTN_ResetColorVisited.BackColor = System.Drawing.Color.Black
        Me.BTN_ResetColorVisited.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ResetColorVisited.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ResetColorVisited.ForeColor = System.Drawing.Color.White
        Me.BTN_ResetColorVisited.Location = New System.Drawing.Point(15, 332)
        Me.BTN_ResetColorVisited.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ResetColorVisited.Name = "BTN_ResetColorVisited"
        Me.BTN_ResetColorVisited.Size = New System.Drawing.Size(220, 19)
        Me.BTN_ResetColorVisited.TabIndex = 474
        Me.BTN_ResetColorVisited.Text = "RESET"
        Me.BTN_ResetColorVisited.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ResetColorScanned
        '
        Me.BTN_ResetColorScanned.BackColor = System.Drawing.Color.Black
        Me.BTN_ResetColorScanned.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ResetColorScanned.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ResetColorScanned.ForeColor = System.Drawing.Color.White
        Me.BTN_ResetColorScanned.Location = New System.Drawing.Point(256, 332)
        Me.BTN_ResetColorScanned.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ResetColorScanned.Name = "BTN_ResetColorScanned"
        Me.BTN_ResetColorScanned.Size = New System.Drawing.Size(220, 19)
        Me.BTN_ResetColorScanned.TabIndex = 475
        Me.BTN_ResetColorScanned.Text = "RESET"
        Me.BTN_ResetColorScanned.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SColor_B
        '
        Me.Value_SColor_B.BackColor = System.Drawing.Color.Black
        Me.Value_SColor_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_SColor_B.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SColor_B.ForeColor = System.Drawing.Color.White
        Me.Value_SColor_B.Location = New System.Drawing.Point(551, 99)
        Me.Value_SColor_B.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SColor_B.Name = "Value_SColor_B"
        Me.Value_SColor_B.Size = New System.Drawing.Size(49, 23)
        Me.Value_SColor_B.TabIndex = 471
        Me.Value_SColor_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SColor_G
        '
        Me.Value_SColor_G.BackColor = System.Drawing.Color.Black
        Me.Value_SColor_G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_SColor_G.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SColor_G.ForeColor = System.Drawing.Color.White
        Me.Value_SColor_G.Location = New System.Drawing.Point(494, 99)
        Me.Value_SColor_G.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SColor_G.Name = "Value_SColor_G"
        Me.Value_SColor_G.Size = New System.Drawing.Size(49, 23)
        Me.Value_SColor_G.TabIndex = 470
        Me.Value_SColor_G.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_SColor_R
        '
        Me.Value_SColor_R.BackColor = System.Drawing.Color.Black
        Me.Value_SColor_R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_SColor_R.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_SColor_R.ForeColor = System.Drawing.Color.White
        Me.Value_SColor_R.Location = New System.Drawing.Point(437, 99)
        Me.Value_SColor_R.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_SColor_R.Name = "Value_SColor_R"
        Me.Value_SColor_R.Size = New System.Drawing.Size(49, 23)
        Me.Value_SColor_R.TabIndex = 469
        Me.Value_SColor_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_RGB2
        '
        Me.Label_RGB2.BackColor = System.Drawing.Color.Black
        Me.Label_RGB2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RGB2.ForeColor = System.Drawing.Color.White
        Me.Label_RGB2.Location = New System.Drawing.Point(380, 99)
        Me.Label_RGB2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RGB2.Name = "Label_RGB2"
        Me.Label_RGB2.Size = New System.Drawing.Size(49, 23)
        Me.Label_RGB2.TabIndex = 468
        Me.Label_RGB2.Text = "RGB"
        Me.Label_RGB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PColor_B
        '
        Me.Value_PColor_B.BackColor = System.Drawing.Color.Black
        Me.Value_PColor_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_PColor_B.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PColor_B.ForeColor = System.Drawing.Color.White
        Me.Value_PColor_B.Location = New System.Drawing.Point(279, 99)
        Me.Value_PColor_B.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PColor_B.Name = "Value_PColor_B"
        Me.Value_PColor_B.Size = New System.Drawing.Size(49, 23)
        Me.Value_PColor_B.TabIndex = 467
        Me.Value_PColor_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PColor_G
        '
        Me.Value_PColor_G.BackColor = System.Drawing.Color.Black
        Me.Value_PColor_G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_PColor_G.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PColor_G.ForeColor = System.Drawing.Color.White
        Me.Value_PColor_G.Location = New System.Drawing.Point(222, 99)
        Me.Value_PColor_G.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PColor_G.Name = "Value_PColor_G"
        Me.Value_PColor_G.Size = New System.Drawing.Size(49, 23)
        Me.Value_PColor_G.TabIndex = 466
        Me.Value_PColor_G.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_PColor_R
        '
        Me.Value_PColor_R.BackColor = System.Drawing.Color.Black
        Me.Value_PColor_R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_PColor_R.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PColor_R.ForeColor = System.Drawing.Color.White
        Me.Value_PColor_R.Location = New System.Drawing.Point(165, 99)
        Me.Value_PColor_R.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_PColor_R.Name = "Value_PColor_R"
        Me.Value_PColor_R.Size = New System.Drawing.Size(49, 23)
        Me.Value_PColor_R.TabIndex = 465
        Me.Value_PColor_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_RGB
        '
        Me.Label_RGB.BackColor = System.Drawing.Color.Black
        Me.Label_RGB.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RGB.ForeColor = System.Drawing.Color.White
        Me.Label_RGB.Location = New System.Drawing.Point(108, 99)
        Me.Label_RGB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_RGB.Name = "Label_RGB"
        Me.Label_RGB.Size = New System.Drawing.Size(49, 23)
        Me.Label_RGB.TabIndex = 464
        Me.Label_RGB.Text = "RGB"
        Me.Label_RGB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_StateColor
        '
        Me.Label_StateColor.BackColor = System.Drawing.Color.Black
        Me.Label_StateColor.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_StateColor.ForeColor = System.Drawing.Color.White
        Me.Label_StateColor.Location = New System.Drawing.Point(39, 188)
        Me.Label_StateColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_StateColor.Name = "Label_StateColor"
        Me.Label_StateColor.Size = New System.Drawing.Size(681, 23)
        Me.Label_StateColor.TabIndex = 460
        Me.Label_StateColor.Text = "COLORING STATE AT NAVIGATION PANEL"
        Me.Label_StateColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_StateColor
        '
        Me.OPT_StateColor.BackColor = System.Drawing.Color.Black
        Me.OPT_StateColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_StateColor.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_StateColor.ForeColor = System.Drawing.Color.Black
        Me.OPT_StateColor.Location = New System.Drawing.Point(17, 192)
        Me.OPT_StateColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_StateColor.Name = "OPT_StateColor"
        Me.OPT_StateColor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_StateColor.Size = New System.Drawing.Size(14, 14)
        Me.OPT_StateColor.TabIndex = 461
        Me.OPT_StateColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(14, 172)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(706, 2)
        Me.Label29.TabIndex = 457
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_SColor
        '
        Me.Label_SColor.BackColor = System.Drawing.Color.Black
        Me.Label_SColor.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SColor.ForeColor = System.Drawing.Color.White
        Me.Label_SColor.Location = New System.Drawing.Point(380, 26)
        Me.Label_SColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_SColor.Name = "Label_SColor"
        Me.Label_SColor.Size = New System.Drawing.Size(220, 23)
        Me.Label_SColor.TabIndex = 456
        Me.Label_SColor.Text = "SECONDARY COLOR"
        Me.Label_SColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_PColor
        '
        Me.Label_PColor.BackColor = System.Drawing.Color.Black
        Me.Label_PColor.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PColor.ForeColor = System.Drawing.Color.White
        Me.Label_PColor.Location = New System.Drawing.Point(108, 26)
        Me.Label_PColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_PColor.Name = "Label_PColor"
        Me.Label_PColor.Size = New System.Drawing.Size(220, 23)
        Me.Label_PColor.TabIndex = 455
        Me.Label_PColor.Text = "PRIMARY COLOR"
        Me.Label_PColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_ToolTip
        '
        Me.Panel_ToolTip.AutomaticDelay = 100
        Me.Panel_ToolTip.AutoPopDelay = 3000
        Me.Panel_ToolTip.BackColor = System.Drawing.Color.Black
        Me.Panel_ToolTip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_ToolTip.InitialDelay = 100
        Me.Panel_ToolTip.ReshowDelay = 20
        '
        'TB_Value
        '
        Me.TB_Value.BackColor = System.Drawing.Color.Black
        Me.TB_Value.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Value.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Value.ForeColor = System.Drawing.Color.White
        Me.TB_Value.Location = New System.Drawing.Point(15, 457)
        Me.TB_Value.Name = "TB_Value"
        Me.TB_Value.Size = New System.Drawing.Size(50, 26)
        Me.TB_Value.TabIndex = 463
        '
        'FRM_Online
        '
        Me.FRM_Online.BackColor = System.Drawing.Color.Black
        Me.FRM_Online.Controls.Add(Me.BTN_Relay_www)
        Me.FRM_Online.Controls.Add(Me.Info_Relay)
        Me.FRM_Online.Controls.Add(Me.Panel_NorriVan)
        Me.FRM_Online.Controls.Add(Me.Label9)
        Me.FRM_Online.Controls.Add(Me.Label6)
        Me.FRM_Online.Controls.Add(Me.Value_LastEDDBUpdate)
        Me.FRM_Online.Controls.Add(Me.Label_LastEDDBUpdate)
        Me.FRM_Online.Controls.Add(Me.Label68)
        Me.FRM_Online.Controls.Add(Me.Label_EDDN)
        Me.FRM_Online.Controls.Add(Me.OPT_EDDN)
        Me.FRM_Online.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Online.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Online.Location = New System.Drawing.Point(225, 30)
        Me.FRM_Online.Name = "FRM_Online"
        Me.FRM_Online.Size = New System.Drawing.Size(733, 484)
        Me.FRM_Online.TabIndex = 1303
        Me.FRM_Online.TabStop = False
        Me.FRM_Online.Text = " ONLINE "
        '
        'BTN_Relay_www
        '
        Me.BTN_Relay_www.BackColor = System.Drawing.Color.Black
        Me.BTN_Relay_www.Image = CType(resources.GetObject("BTN_Relay_www.Image"), System.Drawing.Image)
        Me.BTN_Relay_www.Location = New System.Drawing.Point(681, 77)
        Me.BTN_Relay_www.Name = "BTN_Relay_www"
        Me.BTN_Relay_www.Size = New System.Drawing.Size(20, 20)
        Me.BTN_Relay_www.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Relay_www.TabIndex = 2322
        Me.BTN_Relay_www.TabStop = False
        '
        'Info_Relay
        '
        Me.Info_Relay.BackColor = System.Drawing.Color.Black
        Me.Info_Relay.Image = My.Resources.Resources.info2
        Me.Info_Relay.Location = New System.Drawing.Point(707, 77)
        Me.Info_Relay.Name = "Info_Relay"
        Me.Info_Relay.Size = New System.Drawing.Size(20, 20)
        Me.Info_Relay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info_Relay.TabIndex = 2321
        Me.Info_Relay.TabStop = False
        '
        'Panel_NorriVan
        '
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_RESOnOff)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_RES_On)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_RES_Off)
        Me.Panel_NorriVan.Controls.Add(Me.Label_RES)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_UnknownStations)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_UnknownStations_Yes)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_UnknownStations_No)
        Me.Panel_NorriVan.Controls.Add(Me.Label_UnknownStations)
        Me.Panel_NorriVan.Controls.Add(Me.GroupBox_InfoSphere)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_DynCPU_On)
        Me.Panel_NorriVan.Controls.Add(Me.TXT_DynCPU_Off)
        Me.Panel_NorriVan.Controls.Add(Me.Switchpanel_Relay_DynCPU)

    End Sub

End Class
