Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Label_UpdateManagement.ForeColor = System.Drawing.Color.White
        Me.Label_UpdateManagement.Location = New System.Drawing.Point(16, 36)
        Me.Label_UpdateManagement.Name = "Label_UpdateManagement"
        Me.Label_UpdateManagement.Size = New System.Drawing.Size(259, 25)
        Me.Label_UpdateManagement.TabIndex = 1797
        Me.Label_UpdateManagement.Text = "UPDATE MANAGEMENT"
        Me.Label_UpdateManagement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Update_Manual
        '
        Me.TXT_Update_Manual.AutoEllipsis = True
        Me.TXT_Update_Manual.AutoSize = True
        Me.TXT_Update_Manual.BackColor = System.Drawing.Color.Black
        Me.TXT_Update_Manual.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Update_Manual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Update_Manual.ForeColor = System.Drawing.Color.White
        Me.TXT_Update_Manual.Location = New System.Drawing.Point(325, 36)
        Me.TXT_Update_Manual.Name = "TXT_Update_Manual"
        Me.TXT_Update_Manual.Size = New System.Drawing.Size(102, 25)
        Me.TXT_Update_Manual.TabIndex = 1800
        Me.TXT_Update_Manual.Text = "MANUAL"
        Me.TXT_Update_Manual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Update_Automatic
        '
        Me.TXT_Update_Automatic.AutoEllipsis = True
        Me.TXT_Update_Automatic.AutoSize = True
        Me.TXT_Update_Automatic.BackColor = System.Drawing.Color.Black
        Me.TXT_Update_Automatic.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Update_Automatic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Update_Automatic.ForeColor = System.Drawing.Color.White
        Me.TXT_Update_Automatic.Location = New System.Drawing.Point(476, 36)
        Me.TXT_Update_Automatic.Name = "TXT_Update_Automatic"
        Me.TXT_Update_Automatic.Size = New System.Drawing.Size(142, 25)
        Me.TXT_Update_Automatic.TabIndex = 1801
        Me.TXT_Update_Automatic.Text = "AUTOMATIC"
        Me.TXT_Update_Automatic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Relay_Highlight
        '
        Me.Relay_Highlight.AutoEllipsis = True
        Me.Relay_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Relay_Highlight.Cursor = System.Windows.Forms.Cursors.Default
        Me.Relay_Highlight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Relay_Highlight.ForeColor = System.Drawing.Color.White
        Me.Relay_Highlight.Location = New System.Drawing.Point(12, 2)
        Me.Relay_Highlight.Name = "Relay_Highlight"
        Me.Relay_Highlight.Size = New System.Drawing.Size(588, 26)
        Me.Relay_Highlight.TabIndex = 1877
        Me.Relay_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Relay_Highlight.Visible = False
        '
        'Value_LastFileScanned
        '
        Me.Value_LastFileScanned.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LastFileScanned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LastFileScanned.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LastFileScanned.Location = New System.Drawing.Point(239, 570)
        Me.Value_LastFileScanned.Name = "Value_LastFileScanned"
        Me.Value_LastFileScanned.Size = New System.Drawing.Size(210, 20)
        Me.Value_LastFileScanned.TabIndex = 1739
        Me.Value_LastFileScanned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Black
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(5, 570)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(225, 20)
        Me.Label28.TabIndex = 1738
        Me.Label28.Text = "LAST FILE RESCANNED"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_AllJournals
        '
        Me.BTN_AllJournals.BackColor = System.Drawing.Color.Black
        Me.BTN_AllJournals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_AllJournals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AllJournals.ForeColor = System.Drawing.Color.White
        Me.BTN_AllJournals.Location = New System.Drawing.Point(572, 570)
        Me.BTN_AllJournals.Name = "BTN_AllJournals"
        Me.BTN_AllJournals.Size = New System.Drawing.Size(90, 20)
        Me.BTN_AllJournals.TabIndex = 1736
        Me.BTN_AllJournals.Text = "ALL"
        Me.BTN_AllJournals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SingleJournal
        '
        Me.BTN_SingleJournal.BackColor = System.Drawing.Color.Black
        Me.BTN_SingleJournal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SingleJournal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SingleJournal.ForeColor = System.Drawing.Color.White
        Me.BTN_SingleJournal.Location = New System.Drawing.Point(476, 570)
        Me.BTN_SingleJournal.Name = "BTN_SingleJournal"
        Me.BTN_SingleJournal.Size = New System.Drawing.Size(90, 20)
        Me.BTN_SingleJournal.TabIndex = 1735
        Me.BTN_SingleJournal.Text = "SINGLE"
        Me.BTN_SingleJournal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(8, 532)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(760, 24)
        Me.Label15.TabIndex = 1734
        Me.Label15.Text = "RESCAN OF PLAYER JOURNAL FILES FOR CARTOGRAPHY DATA"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(8, 556)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(764, 2)
        Me.Label19.TabIndex = 1733
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDMC_Standby
        '
        Me.EDMC_Standby.BackColor = System.Drawing.Color.Black
        Me.EDMC_Standby.Image = My.Resources.Resources.Work_indicator
        Me.EDMC_Standby.Location = New System.Drawing.Point(453, 38)
        Me.EDMC_Standby.Name = "EDMC_Standby"
        Me.EDMC_Standby.Size = New System.Drawing.Size(20, 20)
        Me.EDMC_Standby.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.EDMC_Standby.TabIndex = 1686
        Me.EDMC_Standby.TabStop = False
        Me.EDMC_Standby.Visible = False
        '
        'Value_EDMC_Status
        '
        Me.Value_EDMC_Status.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EDMC_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EDMC_Status.ForeColor = System.Drawing.Color.Yellow
        Me.Value_EDMC_Status.Location = New System.Drawing.Point(559, 66)
        Me.Value_EDMC_Status.Name = "Value_EDMC_Status"
        Me.Value_EDMC_Status.Size = New System.Drawing.Size(210, 20)
        Me.Value_EDMC_Status.TabIndex = 1567
        Me.Value_EDMC_Status.Text = "UPDATE REQUIRED"
        Me.Value_EDMC_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Black
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(452, 66)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(101, 20)
        Me.Label24.TabIndex = 1566
        Me.Label24.Text = "STATUS"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_EDMC_Path
        '
        Me.Value_EDMC_Path.AutoEllipsis = True
        Me.Value_EDMC_Path.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EDMC_Path.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EDMC_Path.ForeColor = System.Drawing.Color.White
        Me.Value_EDMC_Path.Location = New System.Drawing.Point(237, 66)
        Me.Value_EDMC_Path.Name = "Value_EDMC_Path"
        Me.Value_EDMC_Path.Size = New System.Drawing.Size(210, 20)
        Me.Value_EDMC_Path.TabIndex = 1565
        Me.Value_EDMC_Path.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(9, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(200, 20)
        Me.Label16.TabIndex = 1564
        Me.Label16.Text = "APPLICATION PATH"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EDMC_Version
        '
        Me.Value_EDMC_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EDMC_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EDMC_Version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_EDMC_Version.Location = New System.Drawing.Point(237, 38)
        Me.Value_EDMC_Version.Name = "Value_EDMC_Version"
        Me.Value_EDMC_Version.Size = New System.Drawing.Size(210, 20)
        Me.Value_EDMC_Version.TabIndex = 1563
        Me.Value_EDMC_Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_EDMC_Download
        '
        Me.BTN_EDMC_Download.BackColor = System.Drawing.Color.Black
        Me.BTN_EDMC_Download.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_EDMC_Download.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EDMC_Download.ForeColor = System.Drawing.Color.White
        Me.BTN_EDMC_Download.Location = New System.Drawing.Point(520, 9)
        Me.BTN_EDMC_Download.Name = "BTN_EDMC_Download"
        Me.BTN_EDMC_Download.Size = New System.Drawing.Size(200, 20)
        Me.BTN_EDMC_Download.TabIndex = 1423
        Me.BTN_EDMC_Download.Text = "OPEN DOWNLOAD SITE"
        Me.BTN_EDMC_Download.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(9, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 20)
        Me.Label8.TabIndex = 1423
        Me.Label8.Text = "INSTALLED VERSION"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(6, 31)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(764, 2)
        Me.Label55.TabIndex = 1559
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Black
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(6, 7)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(508, 20)
        Me.Label56.TabIndex = 1560
        Me.Label56.Text = "ELITE DANGEROUS MARKET CONNECTOR APP"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(8, 152)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(760, 20)
        Me.Label9.TabIndex = 1573
        Me.Label9.Text = "VELRELIN-RELAY WEB SERVICE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 176)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(764, 2)
        Me.Label4.TabIndex = 1572
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_Values
        '
        Me.TB_Values.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_Values.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Values.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Values.ForeColor = System.Drawing.Color.White
        Me.TB_Values.Location = New System.Drawing.Point(634, 159)
        Me.TB_Values.Name = "TB_Values"
        Me.TB_Values.Size = New System.Drawing.Size(125, 23)
        Me.TB_Values.TabIndex = 1675
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Black
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.White
        Me.Label132.Location = New System.Drawing.Point(7, 14)
        Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(508, 20)
        Me.Label132.TabIndex = 1560
        Me.Label132.Text = "ELITE: DANGEROUS"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label131.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(7, 38)
        Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(744, 2)
        Me.Label131.TabIndex = 1559
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.Color.Black
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.White
        Me.Label130.Location = New System.Drawing.Point(7, 73)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(200, 20)
        Me.Label130.TabIndex = 1423
        Me.Label130.Text = "APPLICATION PATH"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ElitePath
        '
        Me.Value_ElitePath.AutoEllipsis = True
        Me.Value_ElitePath.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_ElitePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ElitePath.ForeColor = System.Drawing.Color.White
        Me.Value_ElitePath.Location = New System.Drawing.Point(238, 73)
        Me.Value_ElitePath.Name = "Value_ElitePath"
        Me.Value_ElitePath.Size = New System.Drawing.Size(513, 20)
        Me.Value_ElitePath.TabIndex = 1563
        Me.Value_ElitePath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.Black
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Location = New System.Drawing.Point(7, 45)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(200, 20)
        Me.Label127.TabIndex = 1564
        Me.Label127.Text = "GAME VERSION"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EliteVersion
        '
        Me.Value_EliteVersion.AutoEllipsis = True
        Me.Value_EliteVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EliteVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EliteVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_EliteVersion.Location = New System.Drawing.Point(238, 45)
        Me.Value_EliteVersion.Name = "Value_EliteVersion"
        Me.Value_EliteVersion.Size = New System.Drawing.Size(513, 20)
        Me.Value_EliteVersion.TabIndex = 1565
        Me.Value_EliteVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Black
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(7, 130)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(200, 20)
        Me.Label95.TabIndex = 1570
        Me.Label95.Text = "GAME LOG FILES"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EliteLogs
        '
        Me.Value_EliteLogs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EliteLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EliteLogs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_EliteLogs.Location = New System.Drawing.Point(238, 130)
        Me.Value_EliteLogs.Name = "Value_EliteLogs"
        Me.Value_EliteLogs.Size = New System.Drawing.Size(231, 20)
        Me.Value_EliteLogs.TabIndex = 1571
        Me.Value_EliteLogs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Black
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(7, 158)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(200, 20)
        Me.Label83.TabIndex = 1572
        Me.Label83.Text = "GAME JOURNAL FILES"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EliteJournals
        '
        Me.Value_EliteJournals.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EliteJournals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EliteJournals.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_EliteJournals.Location = New System.Drawing.Point(238, 158)
        Me.Value_EliteJournals.Name = "Value_EliteJournals"
        Me.Value_EliteJournals.Size = New System.Drawing.Size(231, 20)
        Me.Value_EliteJournals.TabIndex = 1573
        Me.Value_EliteJournals.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_EliteAutoDetect
        '
        Me.BTN_EliteAutoDetect.BackColor = System.Drawing.Color.Black
        Me.BTN_EliteAutoDetect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_EliteAutoDetect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EliteAutoDetect.ForeColor = System.Drawing.Color.White
        Me.BTN_EliteAutoDetect.Location = New System.Drawing.Point(492, 15)
        Me.BTN_EliteAutoDetect.Name = "BTN_EliteAutoDetect"
        Me.BTN_EliteAutoDetect.Size = New System.Drawing.Size(259, 20)
        Me.BTN_EliteAutoDetect.TabIndex = 1424
        Me.BTN_EliteAutoDetect.Text = "START AUTO DETECT PROCESS"
        Me.BTN_EliteAutoDetect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_EliteLogs
        '
        Me.BTN_EliteLogs.BackColor = System.Drawing.Color.Black
        Me.BTN_EliteLogs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_EliteLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EliteLogs.ForeColor = System.Drawing.Color.White
        Me.BTN_EliteLogs.Location = New System.Drawing.Point(492, 130)
        Me.BTN_EliteLogs.Name = "BTN_EliteLogs"
        Me.BTN_EliteLogs.Size = New System.Drawing.Size(259, 20)
        Me.BTN_EliteLogs.TabIndex = 1574
        Me.BTN_EliteLogs.Text = "OPEN GAME LOG FOLDER"
        Me.BTN_EliteLogs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_EliteJournals
        '
        Me.BTN_EliteJournals.BackColor = System.Drawing.Color.Black
        Me.BTN_EliteJournals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_EliteJournals.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_EliteJournals.ForeColor = System.Drawing.Color.White
        Me.BTN_EliteJournals.Location = New System.Drawing.Point(492, 158)
        Me.BTN_EliteJournals.Name = "BTN_EliteJournals"
        Me.BTN_EliteJournals.Size = New System.Drawing.Size(259, 20)
        Me.BTN_EliteJournals.TabIndex = 1575
        Me.BTN_EliteJournals.Text = "OPEN GAME JOURNAL FOLDER"
        Me.BTN_EliteJournals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Black
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.White
        Me.Label121.Location = New System.Drawing.Point(7, 212)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(508, 20)
        Me.Label121.TabIndex = 1579
        Me.Label121.Text = "TRADE COMPUTER EXTENSION"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label120
        '
        Me.Label120.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label120.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(7, 236)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(744, 2)
        Me.Label120.TabIndex = 1578
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Black
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Location = New System.Drawing.Point(7, 243)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(200, 20)
        Me.Label119.TabIndex = 1576
        Me.Label119.Text = "LANGUAGE"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_VELRELINLang
        '
        Me.Value_VELRELINLang.AutoEllipsis = True
        Me.Value_VELRELINLang.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_VELRELINLang.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_VELRELINLang.ForeColor = System.Drawing.Color.White
        Me.Value_VELRELINLang.Location = New System.Drawing.Point(238, 243)
        Me.Value_VELRELINLang.Name = "Value_VELRELINLang"
        Me.Value_VELRELINLang.Size = New System.Drawing.Size(231, 20)
        Me.Value_VELRELINLang.TabIndex = 1580
        Me.Value_VELRELINLang.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Black
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Location = New System.Drawing.Point(7, 271)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(200, 20)
        Me.Label117.TabIndex = 1581
        Me.Label117.Text = "FONT TYPE"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_VELRELINFont
        '
        Me.Value_VELRELINFont.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_VELRELINFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_VELRELINFont.ForeColor = System.Drawing.Color.White
        Me.Value_VELRELINFont.Location = New System.Drawing.Point(238, 271)
        Me.Value_VELRELINFont.Name = "Value_VELRELINFont"
        Me.Value_VELRELINFont.Size = New System.Drawing.Size(231, 20)
        Me.Value_VELRELINFont.TabIndex = 1582
        Me.Value_VELRELINFont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_TextSample10
        '
        Me.TXT_TextSample10.BackColor = System.Drawing.Color.Black
        Me.TXT_TextSample10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_TextSample10.ForeColor = System.Drawing.Color.White
        Me.TXT_TextSample10.Location = New System.Drawing.Point(489, 271)
        Me.TXT_TextSample10.Name = "TXT_TextSample10"
        Me.TXT_TextSample10.Size = New System.Drawing.Size(262, 20)
        Me.TXT_TextSample10.TabIndex = 1577
        Me.TXT_TextSample10.Text = "FONT PREVIEW | 0123456789"
        Me.TXT_TextSample10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label99.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(7, 361)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(744, 2)
        Me.Label99.TabIndex = 1583
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Black
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Location = New System.Drawing.Point(7, 299)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(200, 20)
        Me.Label102.TabIndex = 1584
        Me.Label102.Text = "UTILIZATION TIME"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_VELRELINUsage
        '
        Me.Value_VELRELINUsage.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_VELRELINUsage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_VELRELINUsage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_VELRELINUsage.Location = New System.Drawing.Point(238, 299)
        Me.Value_VELRELINUsage.Name = "Value_VELRELINUsage"
        Me.Value_VELRELINUsage.Size = New System.Drawing.Size(231, 20)
        Me.Value_VELRELINUsage.TabIndex = 1585
        Me.Value_VELRELINUsage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(7, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.TabIndex = 1619
        Me.Label6.Text = "GAME LOG EXTENDED"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_EliteLogVerbose
        '
        Me.Value_EliteLogVerbose.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_EliteLogVerbose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_EliteLogVerbose.ForeColor = System.Drawing.Color.White
        Me.Value_EliteLogVerbose.Location = New System.Drawing.Point(238, 102)
        Me.Value_EliteLogVerbose.Name = "Value_EliteLogVerbose"
        Me.Value_EliteLogVerbose.Size = New System.Drawing.Size(231, 20)
        Me.Value_EliteLogVerbose.TabIndex = 1620
        Me.Value_EliteLogVerbose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_Selection
        '
        Me.LB_Selection.BackColor = System.Drawing.Color.Black
        Me.LB_Selection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Selection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Selection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_Selection.FormattingEnabled = True
        Me.LB_Selection.ItemHeight = 25
        Me.LB_Selection.Location = New System.Drawing.Point(238, 240)
        Me.LB_Selection.Name = "LB_Selection"
        Me.LB_Selection.Size = New System.Drawing.Size(231, 2)
        Me.LB_Selection.TabIndex = 1621
        '
        'FRM_Settings
        '
        Me.FRM_Settings.AutoScroll = True
        Me.FRM_Settings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Settings.Controls.Add(Me.BTN_SetGameLanguage)
        Me.FRM_Settings.Controls.Add(Me.LB_Selection)
        Me.FRM_Settings.Controls.Add(Me.OPT_ScanProtocol_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_ScanProtocol_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_ScanProtocol)
        Me.FRM_Settings.Controls.Add(Me.OPT_AutoLog_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_AutoLog_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_AutoLog)
        Me.FRM_Settings.Controls.Add(Me.Value_DisplayMode)
        Me.FRM_Settings.Controls.Add(Me.Label7)
        Me.FRM_Settings.Controls.Add(Me.OPT_Reporter_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Reporter_Off)
        Me.FRM_Settings.Controls.Add(Me.Label54)
        Me.FRM_Settings.Controls.Add(Me.OPT_MultiPanels_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_MultiPanels_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Camera_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Camera_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Minimap_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Minimap_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Cargo_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Cargo_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Waypoint_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Waypoint_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Summary_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Summary_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Sound_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Sound_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Backup_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Backup_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_Tooltips_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_Tooltips_Off)
        Me.FRM_Settings.Controls.Add(Me.OPT_IconUI_On)
        Me.FRM_Settings.Controls.Add(Me.OPT_IconUI_Off)
        Me.FRM_Settings.Controls.Add(Me.Value_EliteLogVerbose)
        Me.FRM_Settings.Controls.Add(Me.Label6)
        Me.FRM_Settings.Controls.Add(Me.Value_VELRELINUsage)
        Me.FRM_Settings.Controls.Add(Me.Label102)
        Me.FRM_Settings.Controls.Add(Me.Label99)
        Me.FRM_Settings.Controls.Add(Me.TXT_TextSample10)
        Me.FRM_Settings.Controls.Add(Me.Value_VELRELINFont)
        Me.FRM_Settings.Controls.Add(Me.Label117)
        Me.FRM_Settings.Controls.Add(Me.Value_VELRELINLang)
        Me.FRM_Settings.Controls.Add(Me.Label119)
        Me.FRM_Settings.Controls.Add(Me.Label120)
        Me.FRM_Settings.Controls.Add(Me.Label121)
        Me.FRM_Settings.Controls.Add(Me.BTN_EliteJournals)
        Me.FRM_Settings.Controls.Add(Me.BTN_EliteLogs)
        Me.FRM_Settings.Controls.Add(Me.BTN_EliteAutoDetect)
        Me.FRM_Settings.Controls.Add(Me.Value_EliteJournals)
        Me.FRM_Settings.Controls.Add(Me.Label83)
        Me.FRM_Settings.Controls.Add(Me.Value_EliteLogs)
        Me.FRM_Settings.Controls.Add(Me.Label95)
        Me.FRM_Settings.Controls.Add(Me.Value_EliteVersion)
        Me.FRM_Settings.Controls.Add(Me.Label127)
        Me.FRM_Settings.Controls.Add(Me.Value_ElitePath)
        Me.FRM_Settings.Controls.Add(Me.Label130)
        Me.FRM_Settings.Controls.Add(Me.Label131)
        Me.FRM_Settings.Controls.Add(Me.Label132)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Reporter)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_MultiPanels)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Camera)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Minimap)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Cargo)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Waypoint)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Summary)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Sound)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Backup)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_Tooltips)
        Me.FRM_Settings.Controls.Add(Me.OPT_Label_IconUI)
        Me.FRM_Settings.Location = New System.Drawing.Point(231, 34)
        Me.FRM_Settings.Name = "FRM_Settings"
        Me.FRM_Settings.Size = New System.Drawing.Size(778, 711)
        Me.FRM_Settings.TabIndex = 1423
        '
        'BTN_SetGameLanguage
        '
        Me.BTN_SetGameLanguage.BackColor = System.Drawing.Color.Black
        Me.BTN_SetGameLanguage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SetGameLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SetGameLanguage.ForeColor = System.Drawing.Color.White
        Me.BTN_SetGameLanguage.Location = New System.Drawing.Point(492, 243)
        Me.BTN_SetGameLanguage.Name = "BTN_SetGameLanguage"
        Me.BTN_SetGameLanguage.Size = New System.Drawing.Size(259, 20)
        Me.BTN_SetGameLanguage.TabIndex = 1667
        Me.BTN_SetGameLanguage.Text = "SAME AS GAME LANGUAGE"
        Me.BTN_SetGameLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_ScanProtocol_On
        '
        Me.OPT_ScanProtocol_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_ScanProtocol_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ScanProtocol_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_ScanProtocol_On.Location = New System.Drawing.Point(630, 603)
        Me.OPT_ScanProtocol_On.Name = "OPT_ScanProtocol_On"
        Me.OPT_ScanProtocol_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_ScanProtocol_On.TabIndex = 1666
        Me.OPT_ScanProtocol_On.Text = "ON"
        Me.OPT_ScanProtocol_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_ScanProtocol_Off
        '
        Me.OPT_ScanProtocol_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_ScanProtocol_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ScanProtocol_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_ScanProtocol_Off.Location = New System.Drawing.Point(450, 603)
        Me.OPT_ScanProtocol_Off.Name = "OPT_ScanProtocol_Off"
        Me.OPT_ScanProtocol_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_ScanProtocol_Off.TabIndex = 1665
        Me.OPT_ScanProtocol_Off.Text = "OFF"
        Me.OPT_ScanProtocol_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Label_ScanProtocol
        '
        Me.OPT_Label_ScanProtocol.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_ScanProtocol.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_ScanProtocol.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_ScanProtocol.Location = New System.Drawing.Point(7, 603)
        Me.OPT_Label_ScanProtocol.Name = "OPT_Label_ScanProtocol"
        Me.OPT_Label_ScanProtocol.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_ScanProtocol.TabIndex = 1664
        Me.OPT_Label_ScanProtocol.Text = "SHOW SCAN PROTOCOL WHILE SCANNING"
        Me.OPT_Label_ScanProtocol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_AutoLog_On
        '
        Me.OPT_AutoLog_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_AutoLog_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_AutoLog_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_AutoLog_On.Location = New System.Drawing.Point(630, 681)
        Me.OPT_AutoLog_On.Name = "OPT_AutoLog_On"
        Me.OPT_AutoLog_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_AutoLog_On.TabIndex = 1663
        Me.OPT_AutoLog_On.Text = "ON"
        Me.OPT_AutoLog_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_AutoLog_Off
        '
        Me.OPT_AutoLog_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_AutoLog_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_AutoLog_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_AutoLog_Off.Location = New System.Drawing.Point(450, 681)
        Me.OPT_AutoLog_Off.Name = "OPT_AutoLog_Off"
        Me.OPT_AutoLog_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_AutoLog_Off.TabIndex = 1662
        Me.OPT_AutoLog_Off.Text = "OFF"
        Me.OPT_AutoLog_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Label_AutoLog
        '
        Me.OPT_Label_AutoLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Label_AutoLog.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Label_AutoLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Label_AutoLog.Location = New System.Drawing.Point(7, 681)
        Me.OPT_Label_AutoLog.Name = "OPT_Label_AutoLog"
        Me.OPT_Label_AutoLog.Size = New System.Drawing.Size(744, 20)
        Me.OPT_Label_AutoLog.TabIndex = 1661
        Me.OPT_Label_AutoLog.Text = "AUTO LOGIN AT START"
        Me.OPT_Label_AutoLog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_DisplayMode
        '
        Me.Value_DisplayMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_DisplayMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_DisplayMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_DisplayMode.Location = New System.Drawing.Point(238, 186)
        Me.Value_DisplayMode.Name = "Value_DisplayMode"
        Me.Value_DisplayMode.Size = New System.Drawing.Size(231, 20)
        Me.Value_DisplayMode.TabIndex = 1660
        Me.Value_DisplayMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(7, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 20)
        Me.Label7.TabIndex = 1659
        Me.Label7.Text = "GAME DISPLAY MODE"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Reporter_On
        '
        Me.OPT_Reporter_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Reporter_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Reporter_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Reporter_On.Location = New System.Drawing.Point(630, 655)
        Me.OPT_Reporter_On.Name = "OPT_Reporter_On"
        Me.OPT_Reporter_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Reporter_On.TabIndex = 1657
        Me.OPT_Reporter_On.Text = "ON"
        Me.OPT_Reporter_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Reporter_Off
        '
        Me.OPT_Reporter_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Reporter_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Reporter_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Reporter_Off.Location = New System.Drawing.Point(450, 655)
        Me.OPT_Reporter_Off.Name = "OPT_Reporter_Off"
        Me.OPT_Reporter_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Reporter_Off.TabIndex = 1656
        Me.OPT_Reporter_Off.Text = "OFF"
        Me.OPT_Reporter_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Black
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(7, 337)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(508, 20)
        Me.Label54.TabIndex = 1654
        Me.Label54.Text = "OPTIONS"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_MultiPanels_On
        '
        Me.OPT_MultiPanels_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_MultiPanels_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_MultiPanels_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_MultiPanels_On.Location = New System.Drawing.Point(630, 629)
        Me.OPT_MultiPanels_On.Name = "OPT_MultiPanels_On"
        Me.OPT_MultiPanels_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_MultiPanels_On.TabIndex = 1653
        Me.OPT_MultiPanels_On.Text = "ON"
        Me.OPT_MultiPanels_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_MultiPanels_Off
        '
        Me.OPT_MultiPanels_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_MultiPanels_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_MultiPanels_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_MultiPanels_Off.Location = New System.Drawing.Point(450, 629)
        Me.OPT_MultiPanels_Off.Name = "OPT_MultiPanels_Off"
        Me.OPT_MultiPanels_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_MultiPanels_Off.TabIndex = 1652
        Me.OPT_MultiPanels_Off.Text = "OFF"
        Me.OPT_MultiPanels_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Camera_On
        '
        Me.OPT_Camera_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Camera_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Camera_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Camera_On.Location = New System.Drawing.Point(630, 577)
        Me.OPT_Camera_On.Name = "OPT_Camera_On"
        Me.OPT_Camera_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Camera_On.TabIndex = 1650
        Me.OPT_Camera_On.Text = "ON"
        Me.OPT_Camera_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Camera_Off
        '
        Me.OPT_Camera_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Camera_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Camera_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Camera_Off.Location = New System.Drawing.Point(450, 577)
        Me.OPT_Camera_Off.Name = "OPT_Camera_Off"
        Me.OPT_Camera_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Camera_Off.TabIndex = 1649
        Me.OPT_Camera_Off.Text = "OFF"
        Me.OPT_Camera_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Minimap_On
        '
        Me.OPT_Minimap_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Minimap_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Minimap_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Minimap_On.Location = New System.Drawing.Point(630, 551)
        Me.OPT_Minimap_On.Name = "OPT_Minimap_On"
        Me.OPT_Minimap_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Minimap_On.TabIndex = 1647
        Me.OPT_Minimap_On.Text = "ON"
        Me.OPT_Minimap_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Minimap_Off
        '
        Me.OPT_Minimap_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Minimap_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Minimap_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Minimap_Off.Location = New System.Drawing.Point(450, 551)
        Me.OPT_Minimap_Off.Name = "OPT_Minimap_Off"
        Me.OPT_Minimap_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Minimap_Off.TabIndex = 1646
        Me.OPT_Minimap_Off.Text = "OFF"
        Me.OPT_Minimap_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Cargo_On
        '
        Me.OPT_Cargo_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Cargo_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Cargo_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Cargo_On.Location = New System.Drawing.Point(630, 525)
        Me.OPT_Cargo_On.Name = "OPT_Cargo_On"
        Me.OPT_Cargo_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Cargo_On.TabIndex = 1644
        Me.OPT_Cargo_On.Text = "ON"
        Me.OPT_Cargo_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Cargo_Off
        '
        Me.OPT_Cargo_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Cargo_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Cargo_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Cargo_Off.Location = New System.Drawing.Point(450, 525)
        Me.OPT_Cargo_Off.Name = "OPT_Cargo_Off"
        Me.OPT_Cargo_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Cargo_Off.TabIndex = 1643
        Me.OPT_Cargo_Off.Text = "OFF"
        Me.OPT_Cargo_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Waypoint_On
        '
        Me.OPT_Waypoint_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Waypoint_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Waypoint_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Waypoint_On.Location = New System.Drawing.Point(630, 499)
        Me.OPT_Waypoint_On.Name = "OPT_Waypoint_On"
        Me.OPT_Waypoint_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Waypoint_On.TabIndex = 1641
        Me.OPT_Waypoint_On.Text = "ON"
        Me.OPT_Waypoint_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Waypoint_Off
        '
        Me.OPT_Waypoint_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Waypoint_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Waypoint_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Waypoint_Off.Location = New System.Drawing.Point(450, 499)
        Me.OPT_Waypoint_Off.Name = "OPT_Waypoint_Off"
        Me.OPT_Waypoint_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Waypoint_Off.TabIndex = 1640
        Me.OPT_Waypoint_Off.Text = "OFF"
        Me.OPT_Waypoint_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Summary_On
        '
        Me.OPT_Summary_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Summary_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Summary_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Summary_On.Location = New System.Drawing.Point(630, 473)
        Me.OPT_Summary_On.Name = "OPT_Summary_On"
        Me.OPT_Summary_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Summary_On.TabIndex = 1638
        Me.OPT_Summary_On.Text = "ON"
        Me.OPT_Summary_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Summary_Off
        '
        Me.OPT_Summary_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Summary_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Summary_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Summary_Off.Location = New System.Drawing.Point(450, 473)
        Me.OPT_Summary_Off.Name = "OPT_Summary_Off"
        Me.OPT_Summary_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Summary_Off.TabIndex = 1637
        Me.OPT_Summary_Off.Text = "OFF"
        Me.OPT_Summary_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Sound_On
        '
        Me.OPT_Sound_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Sound_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Sound_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Sound_On.Location = New System.Drawing.Point(630, 447)
        Me.OPT_Sound_On.Name = "OPT_Sound_On"
        Me.OPT_Sound_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Sound_On.TabIndex = 1635
        Me.OPT_Sound_On.Text = "ON"
        Me.OPT_Sound_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Sound_Off
        '
        Me.OPT_Sound_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Sound_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Sound_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Sound_Off.Location = New System.Drawing.Point(450, 447)
        Me.OPT_Sound_Off.Name = "OPT_Sound_Off"
        Me.OPT_Sound_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Sound_Off.TabIndex = 1634
        Me.OPT_Sound_Off.Text = "OFF"
        Me.OPT_Sound_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Backup_On
        '
        Me.OPT_Backup_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Backup_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Backup_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Backup_On.Location = New System.Drawing.Point(630, 421)
        Me.OPT_Backup_On.Name = "OPT_Backup_On"
        Me.OPT_Backup_On.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Backup_On.TabIndex = 1632
        Me.OPT_Backup_On.Text = "ON"
        Me.OPT_Backup_On.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Backup_Off
        '
        Me.OPT_Backup_Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.OPT_Backup_Off.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Backup_Off.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Backup_Off.Location = New System.Drawing.Point(450, 421)
        Me.OPT_Backup_Off.Name = "OPT_Backup_Off"
        Me.OPT_Backup_Off.Size = New System.Drawing.Size(100, 20)
        Me.OPT_Backup_Off.TabIndex = 1631
        Me.OPT_Backup_Off.Text = "OFF"
        Me.OPT_Backup_Off.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OPT_Tooltips_On
        '
        Me.OPT_Tooltips_On.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OPT_Tooltips_On.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Tooltips_On.ForeColor = System.Drawing.Color.Black
        Me.OPT_Tooltips_On.Location = New System.Drawing.Point(630, 395)
        Me.OPT_Tooltips_On.Name = "OPT_Tooltips_On"
        Me.OPT_Tooltips_On.Size = New System.Drawing.Size(100, 20)
    End Sub

End Class
