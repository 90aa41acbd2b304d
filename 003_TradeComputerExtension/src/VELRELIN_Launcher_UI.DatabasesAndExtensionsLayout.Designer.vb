Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    'Wichtig: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VELRELIN_Launcher_UI))
        Me.DB_indicator.Image = CType(resources.GetObject("DB_indicator.Image"), System.Drawing.Image)
        Me.DB_indicator.Location = New System.Drawing.Point(13, 97)
        Me.DB_indicator.Name = "DB_indicator"
        Me.DB_indicator.Size = New System.Drawing.Size(20, 20)
        Me.DB_indicator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DB_indicator.TabIndex = 1468
        Me.DB_indicator.TabStop = False
        '
        'STA_Panel
        '
        Me.STA_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Panel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Panel.ForeColor = System.Drawing.Color.Lime
        Me.STA_Panel.Location = New System.Drawing.Point(621, 332)
        Me.STA_Panel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Panel.Name = "STA_Panel"
        Me.STA_Panel.Size = New System.Drawing.Size(150, 20)
        Me.STA_Panel.TabIndex = 1528
        Me.STA_Panel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Panel
        '
        Me.ENT_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Panel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Panel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Panel.Location = New System.Drawing.Point(494, 332)
        Me.ENT_Panel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Panel.Name = "ENT_Panel"
        Me.ENT_Panel.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Panel.TabIndex = 1527
        Me.ENT_Panel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_PanelFile
        '
        Me.TXT_PanelFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_PanelFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_PanelFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_PanelFile.Location = New System.Drawing.Point(268, 332)
        Me.TXT_PanelFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_PanelFile.Name = "TXT_PanelFile"
        Me.TXT_PanelFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_PanelFile.TabIndex = 1526
        Me.TXT_PanelFile.Text = "PANEL.DB"
        Me.TXT_PanelFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STA_Wares
        '
        Me.STA_Wares.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Wares.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Wares.ForeColor = System.Drawing.Color.Lime
        Me.STA_Wares.Location = New System.Drawing.Point(621, 307)
        Me.STA_Wares.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Wares.Name = "STA_Wares"
        Me.STA_Wares.Size = New System.Drawing.Size(150, 20)
        Me.STA_Wares.TabIndex = 1524
        Me.STA_Wares.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_Bookmarks
        '
        Me.STA_Bookmarks.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Bookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Bookmarks.ForeColor = System.Drawing.Color.Lime
        Me.STA_Bookmarks.Location = New System.Drawing.Point(621, 282)
        Me.STA_Bookmarks.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Bookmarks.Name = "STA_Bookmarks"
        Me.STA_Bookmarks.Size = New System.Drawing.Size(150, 20)
        Me.STA_Bookmarks.TabIndex = 1523
        Me.STA_Bookmarks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Wares
        '
        Me.ENT_Wares.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Wares.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Wares.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Wares.Location = New System.Drawing.Point(494, 307)
        Me.ENT_Wares.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Wares.Name = "ENT_Wares"
        Me.ENT_Wares.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Wares.TabIndex = 1522
        Me.ENT_Wares.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ENT_Bookmarks
        '
        Me.ENT_Bookmarks.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Bookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Bookmarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Bookmarks.Location = New System.Drawing.Point(494, 282)
        Me.ENT_Bookmarks.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Bookmarks.Name = "ENT_Bookmarks"
        Me.ENT_Bookmarks.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Bookmarks.TabIndex = 1521
        Me.ENT_Bookmarks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_WaresFile
        '
        Me.TXT_WaresFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_WaresFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_WaresFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_WaresFile.Location = New System.Drawing.Point(268, 307)
        Me.TXT_WaresFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_WaresFile.Name = "TXT_WaresFile"
        Me.TXT_WaresFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_WaresFile.TabIndex = 1520
        Me.TXT_WaresFile.Text = "RESOURCES.DB"
        Me.TXT_WaresFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_BookmarksFile
        '
        Me.TXT_BookmarksFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_BookmarksFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_BookmarksFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_BookmarksFile.Location = New System.Drawing.Point(268, 282)
        Me.TXT_BookmarksFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_BookmarksFile.Name = "TXT_BookmarksFile"
        Me.TXT_BookmarksFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_BookmarksFile.TabIndex = 1518
        Me.TXT_BookmarksFile.Text = "VELRELIN_BOOKMARKS.DB"
        Me.TXT_BookmarksFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_Panel
        '
        Me.CHK_Panel.BackColor = System.Drawing.Color.Black
        Me.CHK_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Panel.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Panel.ForeColor = System.Drawing.Color.Black
        Me.CHK_Panel.Location = New System.Drawing.Point(13, 332)
        Me.CHK_Panel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Panel.Name = "CHK_Panel"
        Me.CHK_Panel.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Panel.TabIndex = 1516
        Me.CHK_Panel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_Bookmarks
        '
        Me.CHK_Bookmarks.BackColor = System.Drawing.Color.Black
        Me.CHK_Bookmarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Bookmarks.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Bookmarks.ForeColor = System.Drawing.Color.Black
        Me.CHK_Bookmarks.Location = New System.Drawing.Point(13, 282)
        Me.CHK_Bookmarks.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Bookmarks.Name = "CHK_Bookmarks"
        Me.CHK_Bookmarks.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Bookmarks.TabIndex = 1515
        Me.CHK_Bookmarks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_Wares
        '
        Me.CHK_Wares.BackColor = System.Drawing.Color.Black
        Me.CHK_Wares.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Wares.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Wares.ForeColor = System.Drawing.Color.Black
        Me.CHK_Wares.Location = New System.Drawing.Point(13, 307)
        Me.CHK_Wares.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Wares.Name = "CHK_Wares"
        Me.CHK_Wares.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Wares.TabIndex = 1514
        Me.CHK_Wares.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_Cmdrs
        '
        Me.STA_Cmdrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Cmdrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Cmdrs.ForeColor = System.Drawing.Color.Lime
        Me.STA_Cmdrs.Location = New System.Drawing.Point(621, 257)
        Me.STA_Cmdrs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Cmdrs.Name = "STA_Cmdrs"
        Me.STA_Cmdrs.Size = New System.Drawing.Size(150, 20)
        Me.STA_Cmdrs.TabIndex = 1512
        Me.STA_Cmdrs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Cmdrs
        '
        Me.ENT_Cmdrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Cmdrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Cmdrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Cmdrs.Location = New System.Drawing.Point(494, 257)
        Me.ENT_Cmdrs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Cmdrs.Name = "ENT_Cmdrs"
        Me.ENT_Cmdrs.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Cmdrs.TabIndex = 1510
        Me.ENT_Cmdrs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_CmdrsFile
        '
        Me.TXT_CmdrsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_CmdrsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CmdrsFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CmdrsFile.Location = New System.Drawing.Point(268, 257)
        Me.TXT_CmdrsFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CmdrsFile.Name = "TXT_CmdrsFile"
        Me.TXT_CmdrsFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_CmdrsFile.TabIndex = 1507
        Me.TXT_CmdrsFile.Text = "VELRELIN_PERSONAL.DB"
        Me.TXT_CmdrsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STA_Logbook
        '
        Me.STA_Logbook.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Logbook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Logbook.ForeColor = System.Drawing.Color.Lime
        Me.STA_Logbook.Location = New System.Drawing.Point(621, 382)
        Me.STA_Logbook.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Logbook.Name = "STA_Logbook"
        Me.STA_Logbook.Size = New System.Drawing.Size(150, 20)
        Me.STA_Logbook.TabIndex = 1505
        Me.STA_Logbook.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Logbook
        '
        Me.ENT_Logbook.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Logbook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Logbook.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Logbook.Location = New System.Drawing.Point(494, 382)
        Me.ENT_Logbook.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Logbook.Name = "ENT_Logbook"
        Me.ENT_Logbook.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Logbook.TabIndex = 1503
        Me.ENT_Logbook.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_LogbookFile
        '
        Me.TXT_LogbookFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_LogbookFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LogbookFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LogbookFile.Location = New System.Drawing.Point(268, 382)
        Me.TXT_LogbookFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LogbookFile.Name = "TXT_LogbookFile"
        Me.TXT_LogbookFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_LogbookFile.TabIndex = 1501
        Me.TXT_LogbookFile.Text = "VELRELIN_LOGBOOK.DB"
        Me.TXT_LogbookFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_Cmdrs
        '
        Me.CHK_Cmdrs.BackColor = System.Drawing.Color.Black
        Me.CHK_Cmdrs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Cmdrs.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Cmdrs.ForeColor = System.Drawing.Color.Black
        Me.CHK_Cmdrs.Location = New System.Drawing.Point(13, 257)
        Me.CHK_Cmdrs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Cmdrs.Name = "CHK_Cmdrs"
        Me.CHK_Cmdrs.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Cmdrs.TabIndex = 1497
        Me.CHK_Cmdrs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_Logbook
        '
        Me.CHK_Logbook.BackColor = System.Drawing.Color.Black
        Me.CHK_Logbook.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Logbook.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Logbook.ForeColor = System.Drawing.Color.Black
        Me.CHK_Logbook.Location = New System.Drawing.Point(13, 382)
        Me.CHK_Logbook.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Logbook.Name = "CHK_Logbook"
        Me.CHK_Logbook.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Logbook.TabIndex = 1494
        Me.CHK_Logbook.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_Locations
        '
        Me.STA_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Locations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Locations.ForeColor = System.Drawing.Color.Lime
        Me.STA_Locations.Location = New System.Drawing.Point(621, 232)
        Me.STA_Locations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Locations.Name = "STA_Locations"
        Me.STA_Locations.Size = New System.Drawing.Size(150, 20)
        Me.STA_Locations.TabIndex = 1493
        Me.STA_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_UMarkets
        '
        Me.STA_UMarkets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_UMarkets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_UMarkets.ForeColor = System.Drawing.Color.Lime
        Me.STA_UMarkets.Location = New System.Drawing.Point(621, 207)
        Me.STA_UMarkets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_UMarkets.Name = "STA_UMarkets"
        Me.STA_UMarkets.Size = New System.Drawing.Size(150, 20)
        Me.STA_UMarkets.TabIndex = 1492
        Me.STA_UMarkets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ENT_Locations
        '
        Me.ENT_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Locations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Locations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Locations.Location = New System.Drawing.Point(494, 232)
        Me.ENT_Locations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Locations.Name = "ENT_Locations"
        Me.ENT_Locations.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Locations.TabIndex = 1491
        Me.ENT_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ENT_UMarkets
        '
        Me.ENT_UMarkets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_UMarkets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_UMarkets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_UMarkets.Location = New System.Drawing.Point(494, 207)
        Me.ENT_UMarkets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_UMarkets.Name = "ENT_UMarkets"
        Me.ENT_UMarkets.Size = New System.Drawing.Size(119, 20)
        Me.ENT_UMarkets.TabIndex = 1490
        Me.ENT_UMarkets.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_LocationsFile
        '
        Me.TXT_LocationsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_LocationsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationsFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationsFile.Location = New System.Drawing.Point(268, 232)
        Me.TXT_LocationsFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_LocationsFile.Name = "TXT_LocationsFile"
        Me.TXT_LocationsFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_LocationsFile.TabIndex = 1489
        Me.TXT_LocationsFile.Text = "VELRELIN_LOCATIONS.DB"
        Me.TXT_LocationsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_UMarketsFile
        '
        Me.TXT_UMarketsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_UMarketsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_UMarketsFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_UMarketsFile.Location = New System.Drawing.Point(268, 207)
        Me.TXT_UMarketsFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_UMarketsFile.Name = "TXT_UMarketsFile"
        Me.TXT_UMarketsFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_UMarketsFile.TabIndex = 1487
        Me.TXT_UMarketsFile.Text = "VELRELIN_UMARKETS.DB"
        Me.TXT_UMarketsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'STA_Markets
        '
        Me.STA_Markets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Markets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Markets.ForeColor = System.Drawing.Color.Lime
        Me.STA_Markets.Location = New System.Drawing.Point(621, 182)
        Me.STA_Markets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Markets.Name = "STA_Markets"
        Me.STA_Markets.Size = New System.Drawing.Size(150, 20)
        Me.STA_Markets.TabIndex = 1485
        Me.STA_Markets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_UMarkets
        '
        Me.CHK_UMarkets.BackColor = System.Drawing.Color.Black
        Me.CHK_UMarkets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_UMarkets.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_UMarkets.ForeColor = System.Drawing.Color.Black
        Me.CHK_UMarkets.Location = New System.Drawing.Point(13, 207)
        Me.CHK_UMarkets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_UMarkets.Name = "CHK_UMarkets"
        Me.CHK_UMarkets.Size = New System.Drawing.Size(20, 20)
        Me.CHK_UMarkets.TabIndex = 1484
        Me.CHK_UMarkets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_Locations
        '
        Me.CHK_Locations.BackColor = System.Drawing.Color.Black
        Me.CHK_Locations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Locations.ForeColor = System.Drawing.Color.Black
        Me.CHK_Locations.Location = New System.Drawing.Point(13, 232)
        Me.CHK_Locations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Locations.Name = "CHK_Locations"
        Me.CHK_Locations.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Locations.TabIndex = 1483
        Me.CHK_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'STA_Stars
        '
        Me.STA_Stars.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.STA_Stars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STA_Stars.ForeColor = System.Drawing.Color.Lime
        Me.STA_Stars.Location = New System.Drawing.Point(621, 132)
        Me.STA_Stars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.STA_Stars.Name = "STA_Stars"
        Me.STA_Stars.Size = New System.Drawing.Size(150, 20)
        Me.STA_Stars.TabIndex = 1482
        Me.STA_Stars.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Black
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(621, 100)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.TabIndex = 1481
        Me.Label29.Text = "STATUS"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(7, 120)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(764, 2)
        Me.Label12.TabIndex = 1472
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ENT_Markets
        '
        Me.ENT_Markets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Markets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Markets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Markets.Location = New System.Drawing.Point(494, 182)
        Me.ENT_Markets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Markets.Name = "ENT_Markets"
        Me.ENT_Markets.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Markets.TabIndex = 1480
        Me.ENT_Markets.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ENT_Stars
        '
        Me.ENT_Stars.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ENT_Stars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ENT_Stars.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ENT_Stars.Location = New System.Drawing.Point(494, 132)
        Me.ENT_Stars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ENT_Stars.Name = "ENT_Stars"
        Me.ENT_Stars.Size = New System.Drawing.Size(119, 20)
        Me.ENT_Stars.TabIndex = 1479
        Me.ENT_Stars.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Black
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(494, 100)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(119, 20)
        Me.Label22.TabIndex = 1478
        Me.Label22.Text = "ENTRIES"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(268, 100)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(219, 20)
        Me.Label18.TabIndex = 1477
        Me.Label18.Text = "FILE NAME"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHK_Stars
        '
        Me.CHK_Stars.BackColor = System.Drawing.Color.Black
        Me.CHK_Stars.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Stars.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Stars.ForeColor = System.Drawing.Color.Black
        Me.CHK_Stars.Location = New System.Drawing.Point(13, 132)
        Me.CHK_Stars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Stars.Name = "CHK_Stars"
        Me.CHK_Stars.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Stars.TabIndex = 1476
        Me.CHK_Stars.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_Markets
        '
        Me.CHK_Markets.BackColor = System.Drawing.Color.Black
        Me.CHK_Markets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_Markets.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Markets.ForeColor = System.Drawing.Color.Black
        Me.CHK_Markets.Location = New System.Drawing.Point(13, 182)
        Me.CHK_Markets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_Markets.Name = "CHK_Markets"
        Me.CHK_Markets.Size = New System.Drawing.Size(20, 20)
        Me.CHK_Markets.TabIndex = 1475
        Me.CHK_Markets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CHK_All
        '
        Me.CHK_All.BackColor = System.Drawing.Color.Black
        Me.CHK_All.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CHK_All.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_All.ForeColor = System.Drawing.Color.Black
        Me.CHK_All.Location = New System.Drawing.Point(13, 99)
        Me.CHK_All.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CHK_All.Name = "CHK_All"
        Me.CHK_All.Size = New System.Drawing.Size(20, 20)
        Me.CHK_All.TabIndex = 1474
        Me.CHK_All.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Database
        '
        Me.TXT_Database.AutoEllipsis = True
        Me.TXT_Database.BackColor = System.Drawing.Color.Black
        Me.TXT_Database.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Database.ForeColor = System.Drawing.Color.White
        Me.TXT_Database.Location = New System.Drawing.Point(41, 100)
        Me.TXT_Database.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Database.Name = "TXT_Database"
        Me.TXT_Database.Size = New System.Drawing.Size(220, 20)
        Me.TXT_Database.TabIndex = 1473
        Me.TXT_Database.Text = "LOCAL DATABASE"
        Me.TXT_Database.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_MarketsFile
        '
        Me.TXT_MarketsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_MarketsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MarketsFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MarketsFile.Location = New System.Drawing.Point(268, 182)
        Me.TXT_MarketsFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MarketsFile.Name = "TXT_MarketsFile"
        Me.TXT_MarketsFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_MarketsFile.TabIndex = 1471
        Me.TXT_MarketsFile.Text = "VELRELIN_RMARKETS.DB"
        Me.TXT_MarketsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_StarsFile
        '
        Me.TXT_StarsFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_StarsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarsFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarsFile.Location = New System.Drawing.Point(268, 132)
        Me.TXT_StarsFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarsFile.Name = "TXT_StarsFile"
        Me.TXT_StarsFile.Size = New System.Drawing.Size(218, 20)
        Me.TXT_StarsFile.TabIndex = 1469
        Me.TXT_StarsFile.Text = "VELRELIN_STARS.DB"
        Me.TXT_StarsFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Repair
        '
        Me.BTN_Repair.BackColor = System.Drawing.Color.Black
        Me.BTN_Repair.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Repair.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Repair.ForeColor = System.Drawing.Color.White
        Me.BTN_Repair.Location = New System.Drawing.Point(393, 48)
        Me.BTN_Repair.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Repair.Name = "BTN_Repair"
        Me.BTN_Repair.Size = New System.Drawing.Size(185, 25)
        Me.BTN_Repair.TabIndex = 1466
        Me.BTN_Repair.Text = "REPAIR"
        Me.BTN_Repair.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Verify
        '
        Me.BTN_Verify.BackColor = System.Drawing.Color.Black
        Me.BTN_Verify.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Verify.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Verify.ForeColor = System.Drawing.Color.White
        Me.BTN_Verify.Location = New System.Drawing.Point(200, 48)
        Me.BTN_Verify.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Verify.Name = "BTN_Verify"
        Me.BTN_Verify.Size = New System.Drawing.Size(185, 25)
        Me.BTN_Verify.TabIndex = 1465
        Me.BTN_Verify.Text = "VERIFY"
        Me.BTN_Verify.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Reset
        '
        Me.BTN_Reset.BackColor = System.Drawing.Color.Black
        Me.BTN_Reset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Reset.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Reset.ForeColor = System.Drawing.Color.White
        Me.BTN_Reset.Location = New System.Drawing.Point(586, 48)
        Me.BTN_Reset.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Reset.Name = "BTN_Reset"
        Me.BTN_Reset.Size = New System.Drawing.Size(185, 25)
        Me.BTN_Reset.TabIndex = 1464
        Me.BTN_Reset.Text = "DEFAULT"
        Me.BTN_Reset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Transfer
        '
        Me.BTN_Transfer.BackColor = System.Drawing.Color.Black
        Me.BTN_Transfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Transfer.ForeColor = System.Drawing.Color.White
        Me.BTN_Transfer.Location = New System.Drawing.Point(7, 48)
        Me.BTN_Transfer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Transfer.Name = "BTN_Transfer"
        Me.BTN_Transfer.Size = New System.Drawing.Size(185, 25)
        Me.BTN_Transfer.TabIndex = 1463
        Me.BTN_Transfer.Text = "TRANSFER"
        Me.BTN_Transfer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Routes
        '
        Me.TXT_Routes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Routes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Routes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Routes.Location = New System.Drawing.Point(41, 532)
        Me.TXT_Routes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Routes.Name = "TXT_Routes"
        Me.TXT_Routes.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Routes.TabIndex = 1574
        Me.TXT_Routes.Text = "TRADE ROUTES"
        Me.TXT_Routes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_CartoPics
        '
        Me.TXT_CartoPics.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_CartoPics.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_CartoPics.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_CartoPics.Location = New System.Drawing.Point(41, 507)
        Me.TXT_CartoPics.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_CartoPics.Name = "TXT_CartoPics"
        Me.TXT_CartoPics.Size = New System.Drawing.Size(729, 20)
        Me.TXT_CartoPics.TabIndex = 1569
        Me.TXT_CartoPics.Text = "CARTOGRAPHY PICTURES"
        Me.TXT_CartoPics.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Backups
        '
        Me.TXT_Backups.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Backups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Backups.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Backups.Location = New System.Drawing.Point(41, 482)
        Me.TXT_Backups.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Backups.Name = "TXT_Backups"
        Me.TXT_Backups.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Backups.TabIndex = 1564
        Me.TXT_Backups.Text = "BACKUPS"
        Me.TXT_Backups.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_History
        '
        Me.TXT_History.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_History.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_History.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_History.Location = New System.Drawing.Point(41, 432)
        Me.TXT_History.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_History.Name = "TXT_History"
        Me.TXT_History.Size = New System.Drawing.Size(729, 20)
        Me.TXT_History.TabIndex = 1545
        Me.TXT_History.Text = "HISTORY"
        Me.TXT_History.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Missions
        '
        Me.TXT_Missions.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Missions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Missions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Missions.Location = New System.Drawing.Point(41, 407)
        Me.TXT_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Missions.Name = "TXT_Missions"
        Me.TXT_Missions.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Missions.TabIndex = 1540
        Me.TXT_Missions.Text = "MISSIONS"
        Me.TXT_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Factions
        '
        Me.TXT_Factions.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Factions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Factions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Factions.Location = New System.Drawing.Point(41, 357)
        Me.TXT_Factions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Factions.Name = "TXT_Factions"
        Me.TXT_Factions.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Factions.TabIndex = 1532
        Me.TXT_Factions.Text = "FACTIONS"
        Me.TXT_Factions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Cartography
        '
        Me.TXT_Cartography.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Cartography.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Cartography.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Cartography.Location = New System.Drawing.Point(41, 157)
        Me.TXT_Cartography.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Cartography.Name = "TXT_Cartography"
        Me.TXT_Cartography.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Cartography.TabIndex = 1529
        Me.TXT_Cartography.Text = "CARTOGRAPHY"
        Me.TXT_Cartography.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Panel
        '
        Me.TXT_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Panel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Panel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Panel.Location = New System.Drawing.Point(41, 332)
        Me.TXT_Panel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Panel.Name = "TXT_Panel"
        Me.TXT_Panel.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Panel.TabIndex = 1525
        Me.TXT_Panel.Text = "PANEL POSITIONS"
        Me.TXT_Panel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Wares
        '
        Me.TXT_Wares.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Wares.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Wares.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Wares.Location = New System.Drawing.Point(41, 307)
        Me.TXT_Wares.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Wares.Name = "TXT_Wares"
        Me.TXT_Wares.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Wares.TabIndex = 1519
        Me.TXT_Wares.Text = "COMMODITIES"
        Me.TXT_Wares.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Bookmarks
        '
        Me.TXT_Bookmarks.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Bookmarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Bookmarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Bookmarks.Location = New System.Drawing.Point(41, 282)
        Me.TXT_Bookmarks.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Bookmarks.Name = "TXT_Bookmarks"
        Me.TXT_Bookmarks.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Bookmarks.TabIndex = 1517
        Me.TXT_Bookmarks.Text = "BOOKMARKS"
        Me.TXT_Bookmarks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Cmdrs
        '
        Me.TXT_Cmdrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Cmdrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Cmdrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Cmdrs.Location = New System.Drawing.Point(41, 257)
        Me.TXT_Cmdrs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Cmdrs.Name = "TXT_Cmdrs"
        Me.TXT_Cmdrs.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Cmdrs.TabIndex = 1506
        Me.TXT_Cmdrs.Text = "COMMANDERS"
        Me.TXT_Cmdrs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Logbook
        '
        Me.TXT_Logbook.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Logbook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Logbook.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Logbook.Location = New System.Drawing.Point(41, 382)
        Me.TXT_Logbook.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Logbook.Name = "TXT_Logbook"
        Me.TXT_Logbook.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Logbook.TabIndex = 1500
        Me.TXT_Logbook.Text = "LOGBOOK"
        Me.TXT_Logbook.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Locations
        '
        Me.TXT_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Locations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Locations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Locations.Location = New System.Drawing.Point(41, 232)
        Me.TXT_Locations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Locations.Name = "TXT_Locations"
        Me.TXT_Locations.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Locations.TabIndex = 1488
        Me.TXT_Locations.Text = "LOCATIONS"
        Me.TXT_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_UMarkets
        '
        Me.TXT_UMarkets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_UMarkets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_UMarkets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_UMarkets.Location = New System.Drawing.Point(41, 207)
        Me.TXT_UMarkets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_UMarkets.Name = "TXT_UMarkets"
        Me.TXT_UMarkets.Size = New System.Drawing.Size(729, 20)
        Me.TXT_UMarkets.TabIndex = 1486
        Me.TXT_UMarkets.Text = "UNREGISTERED MARKETS"
        Me.TXT_UMarkets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Markets
        '
        Me.TXT_Markets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Markets.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Markets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Markets.Location = New System.Drawing.Point(41, 182)
        Me.TXT_Markets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Markets.Name = "TXT_Markets"
        Me.TXT_Markets.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Markets.TabIndex = 1470
        Me.TXT_Markets.Text = "REGISTERED MARKETS"
        Me.TXT_Markets.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Stars
        '
        Me.TXT_Stars.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_Stars.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Stars.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Stars.Location = New System.Drawing.Point(41, 132)
        Me.TXT_Stars.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Stars.Name = "TXT_Stars"
        Me.TXT_Stars.Size = New System.Drawing.Size(729, 20)
        Me.TXT_Stars.TabIndex = 1467
        Me.TXT_Stars.Text = "STAR SYSTEMS"
        Me.TXT_Stars.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Report
        '
        Me.BTN_Report.BackColor = System.Drawing.Color.Black
        Me.BTN_Report.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Report.ForeColor = System.Drawing.Color.White
        Me.BTN_Report.Location = New System.Drawing.Point(15, 577)
        Me.BTN_Report.Name = "BTN_Report"
        Me.BTN_Report.Size = New System.Drawing.Size(200, 40)
        Me.BTN_Report.TabIndex = 1421
        Me.BTN_Report.Text = "REPORT A BUG"
        Me.BTN_Report.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Extensions
        '
        Me.FRM_Extensions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Extensions.Controls.Add(Me.JournalScanList)
        Me.FRM_Extensions.Controls.Add(Me.Switchpanel_EDMC_OnOff)
        Me.FRM_Extensions.Controls.Add(Me.TXT_EDMCService_On)
        Me.FRM_Extensions.Controls.Add(Me.TXT_EDMCService_Off)
        Me.FRM_Extensions.Controls.Add(Me.Label43)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptEDDN)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptLabelOutfittingData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptOutfittingData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptLabelShipyardData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptShipyardData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptLabelHangarData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptHangarData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptLabelShipData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptShipData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptLabelCommodityData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptCommodityData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptLabelPlayerData)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_OptPlayerData)
        Me.FRM_Extensions.Controls.Add(Me.Label14)
        Me.FRM_Extensions.Controls.Add(Me.BTN_ImportLog)
        Me.FRM_Extensions.Controls.Add(Me.BTN_Relay_www)
        Me.FRM_Extensions.Controls.Add(Me.BTN_EDMC_www)
        Me.FRM_Extensions.Controls.Add(Me.Info_EDMC)
        Me.FRM_Extensions.Controls.Add(Me.Info_Relay)
        Me.FRM_Extensions.Controls.Add(Me.Label11)
        Me.FRM_Extensions.Controls.Add(Me.Button1)
        Me.FRM_Extensions.Controls.Add(Me.Panel_ProgressBar)
        Me.FRM_Extensions.Controls.Add(Me.Panel_NorriVan)
        Me.FRM_Extensions.Controls.Add(Me.Value_LastFileScanned)
        Me.FRM_Extensions.Controls.Add(Me.Label28)
        Me.FRM_Extensions.Controls.Add(Me.BTN_AllJournals)
        Me.FRM_Extensions.Controls.Add(Me.BTN_SingleJournal)
        Me.FRM_Extensions.Controls.Add(Me.Label15)
        Me.FRM_Extensions.Controls.Add(Me.Label19)
        Me.FRM_Extensions.Controls.Add(Me.EDMC_Standby)
        Me.FRM_Extensions.Controls.Add(Me.Value_EDMC_Status)
        Me.FRM_Extensions.Controls.Add(Me.Label24)
        Me.FRM_Extensions.Controls.Add(Me.Value_EDMC_Path)
        Me.FRM_Extensions.Controls.Add(Me.Label16)
        Me.FRM_Extensions.Controls.Add(Me.Value_EDMC_Version)
        Me.FRM_Extensions.Controls.Add(Me.BTN_EDMC_Download)
        Me.FRM_Extensions.Controls.Add(Me.Label8)
        Me.FRM_Extensions.Controls.Add(Me.Label55)
        Me.FRM_Extensions.Controls.Add(Me.Label56)
        Me.FRM_Extensions.Controls.Add(Me.Label9)
        Me.FRM_Extensions.Controls.Add(Me.Label4)
        Me.FRM_Extensions.Controls.Add(Me.TB_Values)
        Me.FRM_Extensions.Location = New System.Drawing.Point(231, 34)
        Me.FRM_Extensions.Name = "FRM_Extensions"
        Me.FRM_Extensions.Size = New System.Drawing.Size(778, 711)
        Me.FRM_Extensions.TabIndex = 1422
        '
        'JournalScanList
        '
        Me.JournalScanList.BackColor = System.Drawing.Color.Black
        Me.JournalScanList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JournalScanList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JournalScanList.FormattingEnabled = True
        Me.JournalScanList.ItemHeight = 25
        Me.JournalScanList.Location = New System.Drawing.Point(7, 608)
        Me.JournalScanList.Name = "JournalScanList"
        Me.JournalScanList.Size = New System.Drawing.Size(766, 4)
        Me.JournalScanList.TabIndex = 1737
        Me.JournalScanList.Visible = False
        '
        'Switchpanel_EDMC_OnOff
        '
        Me.Switchpanel_EDMC_OnOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switchpanel_EDMC_OnOff.Controls.Add(Me.Switch_EDMC_OnOff)
        Me.Switchpanel_EDMC_OnOff.Location = New System.Drawing.Point(631, 38)
        Me.Switchpanel_EDMC_OnOff.Name = "Switchpanel_EDMC_OnOff"
        Me.Switchpanel_EDMC_OnOff.Size = New System.Drawing.Size(70, 22)
        Me.Switchpanel_EDMC_OnOff.TabIndex = 2339
        '
        'Switch_EDMC_OnOff
        '
        Me.Switch_EDMC_OnOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Switch_EDMC_OnOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Switch_EDMC_OnOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Switch_EDMC_OnOff.ForeColor = System.Drawing.Color.White
        Me.Switch_EDMC_OnOff.Location = New System.Drawing.Point(3, 2)
        Me.Switch_EDMC_OnOff.Name = "Switch_EDMC_OnOff"
        Me.Switch_EDMC_OnOff.Size = New System.Drawing.Size(32, 16)
        Me.Switch_EDMC_OnOff.TabIndex = 1875
        Me.Switch_EDMC_OnOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_EDMCService_On
        '
        Me.TXT_EDMCService_On.AutoEllipsis = True
        Me.TXT_EDMCService_On.AutoSize = True
        Me.TXT_EDMCService_On.BackColor = System.Drawing.Color.Black
        Me.TXT_EDMCService_On.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_EDMCService_On.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EDMCService_On.ForeColor = System.Drawing.Color.White
        Me.TXT_EDMCService_On.Location = New System.Drawing.Point(707, 41)
        Me.TXT_EDMCService_On.Name = "TXT_EDMCService_On"
        Me.TXT_EDMCService_On.Size = New System.Drawing.Size(44, 25)
        Me.TXT_EDMCService_On.TabIndex = 2338
        Me.TXT_EDMCService_On.Text = "ON"
        Me.TXT_EDMCService_On.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_EDMCService_Off
        '
        Me.TXT_EDMCService_Off.AutoEllipsis = True
        Me.TXT_EDMCService_Off.AutoSize = True
        Me.TXT_EDMCService_Off.BackColor = System.Drawing.Color.Black
        Me.TXT_EDMCService_Off.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_EDMCService_Off.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_EDMCService_Off.ForeColor = System.Drawing.Color.White
        Me.TXT_EDMCService_Off.Location = New System.Drawing.Point(589, 41)
        Me.TXT_EDMCService_Off.Name = "TXT_EDMCService_Off"
        Me.TXT_EDMCService_Off.Size = New System.Drawing.Size(55, 25)
        Me.TXT_EDMCService_Off.TabIndex = 2337
        Me.TXT_EDMCService_Off.Text = "OFF"
        Me.TXT_EDMCService_Off.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Black
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(31, 122)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(173, 25)
        Me.Label43.TabIndex = 2336
        Me.Label43.Text = "SEND TO EDDN"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDMC_OptEDDN
        '
        Me.EDMC_OptEDDN.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptEDDN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EDMC_OptEDDN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptEDDN.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptEDDN.Location = New System.Drawing.Point(13, 124)
        Me.EDMC_OptEDDN.Name = "EDMC_OptEDDN"
        Me.EDMC_OptEDDN.Size = New System.Drawing.Size(12, 12)
        Me.EDMC_OptEDDN.TabIndex = 2335
        Me.EDMC_OptEDDN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EDMC_OptLabelOutfittingData
        '
        Me.EDMC_OptLabelOutfittingData.AutoSize = True
        Me.EDMC_OptLabelOutfittingData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptLabelOutfittingData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptLabelOutfittingData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptLabelOutfittingData.Location = New System.Drawing.Point(411, 122)
        Me.EDMC_OptLabelOutfittingData.Name = "EDMC_OptLabelOutfittingData"
        Me.EDMC_OptLabelOutfittingData.Size = New System.Drawing.Size(238, 25)
        Me.EDMC_OptLabelOutfittingData.TabIndex = 2334
        Me.EDMC_OptLabelOutfittingData.Text = "MARKET OUTFITTING"
        Me.EDMC_OptLabelOutfittingData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDMC_OptOutfittingData
        '
        Me.EDMC_OptOutfittingData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptOutfittingData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EDMC_OptOutfittingData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptOutfittingData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptOutfittingData.Location = New System.Drawing.Point(393, 124)
        Me.EDMC_OptOutfittingData.Name = "EDMC_OptOutfittingData"
        Me.EDMC_OptOutfittingData.Size = New System.Drawing.Size(12, 12)
        Me.EDMC_OptOutfittingData.TabIndex = 2333
        Me.EDMC_OptOutfittingData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EDMC_OptLabelShipyardData
        '
        Me.EDMC_OptLabelShipyardData.AutoSize = True
        Me.EDMC_OptLabelShipyardData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptLabelShipyardData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptLabelShipyardData.ForeColor = System.Drawing.Color.White
        Me.EDMC_OptLabelShipyardData.Location = New System.Drawing.Point(610, 122)
        Me.EDMC_OptLabelShipyardData.Name = "EDMC_OptLabelShipyardData"
        Me.EDMC_OptLabelShipyardData.Size = New System.Drawing.Size(216, 25)
        Me.EDMC_OptLabelShipyardData.TabIndex = 2332
        Me.EDMC_OptLabelShipyardData.Text = "MARKET SHIPYARD"
        Me.EDMC_OptLabelShipyardData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EDMC_OptShipyardData
        '
        Me.EDMC_OptShipyardData.BackColor = System.Drawing.Color.Black
        Me.EDMC_OptShipyardData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EDMC_OptShipyardData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EDMC_OptShipyardData.ForeColor = System.Drawing.Color.White
    End Sub

End Class
