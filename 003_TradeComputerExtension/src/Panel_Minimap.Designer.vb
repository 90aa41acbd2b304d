<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_Minimap
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Minimap))
        Me.BTN_Range = New System.Windows.Forms.Label()
        Me.Indicator_E = New System.Windows.Forms.Label()
        Me.Indicator_W = New System.Windows.Forms.Label()
        Me.Indicator_S = New System.Windows.Forms.Label()
        Me.Indicator_N = New System.Windows.Forms.Label()
        Me.Ranges = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TXT_Lat = New System.Windows.Forms.Label()
        Me.TXT_Lng = New System.Windows.Forms.Label()
        Me.TXT_Alt = New System.Windows.Forms.Label()
        Me.Value_Alt = New System.Windows.Forms.Label()
        Me.Value_Lng = New System.Windows.Forms.Label()
        Me.Value_Lat = New System.Windows.Forms.Label()
        Me.TXT_Info = New System.Windows.Forms.Label()
        Me.Blicking = New System.Windows.Forms.Timer(Me.components)
        Me.Value_Rad = New System.Windows.Forms.Label()
        Me.TXT_Rad = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Line_Bottom = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Line_Top = New System.Windows.Forms.Label()
        Me.PIC_Opacity = New System.Windows.Forms.PictureBox()
        Me.Player_Pic = New System.Windows.Forms.PictureBox()
        Me.BTN_OpacityDown = New System.Windows.Forms.PictureBox()
        Me.BTN_OpacityUp = New System.Windows.Forms.PictureBox()
        Me.BTN_Close = New System.Windows.Forms.PictureBox()
        Me.BTN_Map = New System.Windows.Forms.PictureBox()
        Me.BTN_Range2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.PIC_Opacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player_Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_OpacityDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_OpacityUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Map, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Range2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Range
        '
        Me.BTN_Range.AutoSize = True
        Me.BTN_Range.BackColor = System.Drawing.Color.Black
        Me.BTN_Range.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Range.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Range.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Range.Location = New System.Drawing.Point(36, 37)
        Me.BTN_Range.Name = "BTN_Range"
        Me.BTN_Range.Size = New System.Drawing.Size(111, 22)
        Me.BTN_Range.TabIndex = 7
        Me.BTN_Range.Text = "512.000 KM"
        Me.BTN_Range.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Indicator_E
        '
        Me.Indicator_E.AutoSize = True
        Me.Indicator_E.BackColor = System.Drawing.Color.Black
        Me.Indicator_E.Cursor = System.Windows.Forms.Cursors.Default
        Me.Indicator_E.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Indicator_E.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Indicator_E.Location = New System.Drawing.Point(357, 223)
        Me.Indicator_E.Name = "Indicator_E"
        Me.Indicator_E.Size = New System.Drawing.Size(43, 22)
        Me.Indicator_E.TabIndex = 1369
        Me.Indicator_E.Text = "090"
        Me.Indicator_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Indicator_W
        '
        Me.Indicator_W.AutoSize = True
        Me.Indicator_W.BackColor = System.Drawing.Color.Black
        Me.Indicator_W.Cursor = System.Windows.Forms.Cursors.Default
        Me.Indicator_W.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Indicator_W.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Indicator_W.Location = New System.Drawing.Point(3, 223)
        Me.Indicator_W.Name = "Indicator_W"
        Me.Indicator_W.Size = New System.Drawing.Size(43, 22)
        Me.Indicator_W.TabIndex = 1368
        Me.Indicator_W.Text = "270"
        Me.Indicator_W.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Indicator_S
        '
        Me.Indicator_S.AutoSize = True
        Me.Indicator_S.BackColor = System.Drawing.Color.Black
        Me.Indicator_S.Cursor = System.Windows.Forms.Cursors.Default
        Me.Indicator_S.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Indicator_S.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Indicator_S.Location = New System.Drawing.Point(186, 413)
        Me.Indicator_S.Name = "Indicator_S"
        Me.Indicator_S.Size = New System.Drawing.Size(43, 22)
        Me.Indicator_S.TabIndex = 1367
        Me.Indicator_S.Text = "180"
        Me.Indicator_S.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Indicator_N
        '
        Me.Indicator_N.AutoSize = True
        Me.Indicator_N.BackColor = System.Drawing.Color.Black
        Me.Indicator_N.Cursor = System.Windows.Forms.Cursors.Default
        Me.Indicator_N.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Indicator_N.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Indicator_N.Location = New System.Drawing.Point(186, 33)
        Me.Indicator_N.Name = "Indicator_N"
        Me.Indicator_N.Size = New System.Drawing.Size(43, 22)
        Me.Indicator_N.TabIndex = 1366
        Me.Indicator_N.Text = "000"
        Me.Indicator_N.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ranges
        '
        Me.Ranges.BackColor = System.Drawing.Color.Black
        Me.Ranges.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ranges.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ranges.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Ranges.FormattingEnabled = True
        Me.Ranges.ItemHeight = 26
        Me.Ranges.Location = New System.Drawing.Point(36, 37)
        Me.Ranges.Name = "Ranges"
        Me.Ranges.Size = New System.Drawing.Size(81, 288)
        Me.Ranges.TabIndex = 69
        '
        'ToolTip1
        '
        '
        'TXT_Lat
        '
        Me.TXT_Lat.AutoSize = True
        Me.TXT_Lat.BackColor = System.Drawing.Color.Black
        Me.TXT_Lat.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Lat.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Lat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Lat.Location = New System.Drawing.Point(299, 362)
        Me.TXT_Lat.Name = "TXT_Lat"
        Me.TXT_Lat.Size = New System.Drawing.Size(38, 22)
        Me.TXT_Lat.TabIndex = 1386
        Me.TXT_Lat.Text = "LAT"
        Me.TXT_Lat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Lng
        '
        Me.TXT_Lng.AutoSize = True
        Me.TXT_Lng.BackColor = System.Drawing.Color.Black
        Me.TXT_Lng.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Lng.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Lng.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Lng.Location = New System.Drawing.Point(299, 379)
        Me.TXT_Lng.Name = "TXT_Lng"
        Me.TXT_Lng.Size = New System.Drawing.Size(43, 22)
        Me.TXT_Lng.TabIndex = 1387
        Me.TXT_Lng.Text = "LON"
        Me.TXT_Lng.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Alt
        '
        Me.TXT_Alt.AutoSize = True
        Me.TXT_Alt.BackColor = System.Drawing.Color.Black
        Me.TXT_Alt.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Alt.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Alt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Alt.Location = New System.Drawing.Point(299, 396)
        Me.TXT_Alt.Name = "TXT_Alt"
        Me.TXT_Alt.Size = New System.Drawing.Size(41, 22)
        Me.TXT_Alt.TabIndex = 1388
        Me.TXT_Alt.Text = "AGL"
        Me.TXT_Alt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Alt
        '
        Me.Value_Alt.AutoEllipsis = True
        Me.Value_Alt.BackColor = System.Drawing.Color.Black
        Me.Value_Alt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_Alt.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Alt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Alt.Location = New System.Drawing.Point(333, 396)
        Me.Value_Alt.Name = "Value_Alt"
        Me.Value_Alt.Size = New System.Drawing.Size(68, 14)
        Me.Value_Alt.TabIndex = 1391
        Me.Value_Alt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Lng
        '
        Me.Value_Lng.AutoEllipsis = True
        Me.Value_Lng.BackColor = System.Drawing.Color.Black
        Me.Value_Lng.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_Lng.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Lng.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Lng.Location = New System.Drawing.Point(333, 379)
        Me.Value_Lng.Name = "Value_Lng"
        Me.Value_Lng.Size = New System.Drawing.Size(68, 14)
        Me.Value_Lng.TabIndex = 1390
        Me.Value_Lng.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_Lat
        '
        Me.Value_Lat.AutoEllipsis = True
        Me.Value_Lat.BackColor = System.Drawing.Color.Black
        Me.Value_Lat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_Lat.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Lat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Lat.Location = New System.Drawing.Point(333, 362)
        Me.Value_Lat.Name = "Value_Lat"
        Me.Value_Lat.Size = New System.Drawing.Size(68, 14)
        Me.Value_Lat.TabIndex = 1389
        Me.Value_Lat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Info
        '
        Me.TXT_Info.AutoSize = True
        Me.TXT_Info.BackColor = System.Drawing.Color.Black
        Me.TXT_Info.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Info.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Info.Location = New System.Drawing.Point(184, 223)
        Me.TXT_Info.Name = "TXT_Info"
        Me.TXT_Info.Size = New System.Drawing.Size(50, 22)
        Me.TXT_Info.TabIndex = 1392
        Me.TXT_Info.Text = "INFO"
        Me.TXT_Info.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Blicking
        '
        '
        'Value_Rad
        '
        Me.Value_Rad.AutoEllipsis = True
        Me.Value_Rad.BackColor = System.Drawing.Color.Black
        Me.Value_Rad.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_Rad.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Rad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Rad.Location = New System.Drawing.Point(333, 413)
        Me.Value_Rad.Name = "Value_Rad"
        Me.Value_Rad.Size = New System.Drawing.Size(65, 14)
        Me.Value_Rad.TabIndex = 1394
        Me.Value_Rad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Rad
        '
        Me.TXT_Rad.AutoSize = True
        Me.TXT_Rad.BackColor = System.Drawing.Color.Black
        Me.TXT_Rad.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Rad.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Rad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Rad.Location = New System.Drawing.Point(299, 413)
        Me.TXT_Rad.Name = "TXT_Rad"
        Me.TXT_Rad.Size = New System.Drawing.Size(44, 22)
        Me.TXT_Rad.TabIndex = 1393
        Me.TXT_Rad.Text = "RAD"
        Me.TXT_Rad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(399, 30)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 20)
        Me.Label10.TabIndex = 2316
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(399, 410)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(2, 20)
        Me.Label11.TabIndex = 2314
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(0, 410)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 20)
        Me.Label9.TabIndex = 2312
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line_Bottom
        '
        Me.Line_Bottom.AutoEllipsis = True
        Me.Line_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line_Bottom.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line_Bottom.ForeColor = System.Drawing.Color.Black
        Me.Line_Bottom.Location = New System.Drawing.Point(0, 430)
        Me.Line_Bottom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line_Bottom.Name = "Line_Bottom"
        Me.Line_Bottom.Size = New System.Drawing.Size(400, 2)
        Me.Line_Bottom.TabIndex = 2311
        Me.Line_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 30)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(2, 20)
        Me.Label8.TabIndex = 2310
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line_Top
        '
        Me.Line_Top.AutoEllipsis = True
        Me.Line_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line_Top.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line_Top.ForeColor = System.Drawing.Color.Black
        Me.Line_Top.Location = New System.Drawing.Point(0, 30)
        Me.Line_Top.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line_Top.Name = "Line_Top"
        Me.Line_Top.Size = New System.Drawing.Size(400, 2)
        Me.Line_Top.TabIndex = 2309
        Me.Line_Top.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Opacity
        '
        Me.PIC_Opacity.Image = My.Resources.Resources.Opacity
        Me.PIC_Opacity.Location = New System.Drawing.Point(373, 83)
        Me.PIC_Opacity.Name = "PIC_Opacity"
        Me.PIC_Opacity.Size = New System.Drawing.Size(18, 18)
        Me.PIC_Opacity.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Opacity.TabIndex = 2317
        Me.PIC_Opacity.TabStop = False
        '
        'Player_Pic
        '
        Me.Player_Pic.BackColor = System.Drawing.Color.Transparent
        Me.Player_Pic.Image = My.Resources.Resources.Icon_000
        Me.Player_Pic.Location = New System.Drawing.Point(191, 221)
        Me.Player_Pic.Name = "Player_Pic"
        Me.Player_Pic.Size = New System.Drawing.Size(18, 18)
        Me.Player_Pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Player_Pic.TabIndex = 70
        Me.Player_Pic.TabStop = False
        '
        'BTN_OpacityDown
        '
        Me.BTN_OpacityDown.Image = My.Resources.Resources.ArrowDown
        Me.BTN_OpacityDown.Location = New System.Drawing.Point(373, 101)
        Me.BTN_OpacityDown.Name = "BTN_OpacityDown"
        Me.BTN_OpacityDown.Size = New System.Drawing.Size(18, 18)
        Me.BTN_OpacityDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_OpacityDown.TabIndex = 2318
        Me.BTN_OpacityDown.TabStop = False
        '
        'BTN_OpacityUp
        '
        Me.BTN_OpacityUp.Image = My.Resources.Resources.ArrowUp
        Me.BTN_OpacityUp.Location = New System.Drawing.Point(373, 65)
        Me.BTN_OpacityUp.Name = "BTN_OpacityUp"
        Me.BTN_OpacityUp.Size = New System.Drawing.Size(18, 18)
        Me.BTN_OpacityUp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_OpacityUp.TabIndex = 2319
        Me.BTN_OpacityUp.TabStop = False
        '
        'BTN_Close
        '
        Me.BTN_Close.Image = My.Resources.Resources.close
        Me.BTN_Close.Location = New System.Drawing.Point(369, 35)
        Me.BTN_Close.Name = "BTN_Close"
        Me.BTN_Close.Size = New System.Drawing.Size(26, 26)
        Me.BTN_Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Close.TabIndex = 2320
        Me.BTN_Close.TabStop = False
        '
        'BTN_Map
        '
        Me.BTN_Map.Image = CType(resources.GetObject("BTN_Map.Image"), System.Drawing.Image)
        Me.BTN_Map.Location = New System.Drawing.Point(5, 397)
        Me.BTN_Map.Name = "BTN_Map"
        Me.BTN_Map.Size = New System.Drawing.Size(26, 26)
        Me.BTN_Map.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Map.TabIndex = 2321
        Me.BTN_Map.TabStop = False
        '
        'BTN_Range2
        '
        Me.BTN_Range2.Location = New System.Drawing.Point(5, 35)
        Me.BTN_Range2.Name = "BTN_Range2"
        Me.BTN_Range2.Size = New System.Drawing.Size(26, 26)
        Me.BTN_Range2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Range2.TabIndex = 2322
        Me.BTN_Range2.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(399, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 30)
        Me.Label1.TabIndex = 2326
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(2, 30)
        Me.Label3.TabIndex = 2325
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(400, 2)
        Me.Label4.TabIndex = 2324
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(200, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 25)
        Me.Label5.TabIndex = 2327
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(100, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(2, 15)
        Me.Label6.TabIndex = 2328
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(300, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(2, 15)
        Me.Label7.TabIndex = 2329
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(86, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 22)
        Me.Label2.TabIndex = 2330
        Me.Label2.Text = "-90"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(286, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 22)
        Me.Label12.TabIndex = 2331
        Me.Label12.Text = "+90"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Minimap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 26.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(401, 431)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TXT_Lat)
        Me.Controls.Add(Me.TXT_Lng)
        Me.Controls.Add(Me.TXT_Alt)
        Me.Controls.Add(Me.TXT_Rad)
        Me.Controls.Add(Me.Value_Rad)
        Me.Controls.Add(Me.Value_Lat)
        Me.Controls.Add(Me.Value_Alt)
        Me.Controls.Add(Me.Value_Lng)
        Me.Controls.Add(Me.BTN_Range2)
        Me.Controls.Add(Me.BTN_Map)
        Me.Controls.Add(Me.BTN_Close)
        Me.Controls.Add(Me.BTN_OpacityUp)
        Me.Controls.Add(Me.BTN_OpacityDown)
        Me.Controls.Add(Me.PIC_Opacity)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Ranges)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Line_Bottom)
        Me.Controls.Add(Me.Indicator_E)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Line_Top)
        Me.Controls.Add(Me.Player_Pic)
        Me.Controls.Add(Me.Indicator_N)
        Me.Controls.Add(Me.Indicator_W)
        Me.Controls.Add(Me.BTN_Range)
        Me.Controls.Add(Me.Indicator_S)
        Me.Controls.Add(Me.TXT_Info)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(379, 379)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Panel_Minimap"
        Me.Opacity = 0.5R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "401; 431"
        Me.Text = "Panel_Minimap"
        Me.TopMost = True
        CType(Me.PIC_Opacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player_Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_OpacityDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_OpacityUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Map, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Range2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BTN_Range As Label
    Friend WithEvents Ranges As ListBox
    Friend WithEvents Player_Pic As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Indicator_E As Label
    Friend WithEvents Indicator_W As Label
    Friend WithEvents Indicator_S As Label
    Friend WithEvents Indicator_N As Label
    Friend WithEvents TXT_Lat As Label
    Friend WithEvents TXT_Lng As Label
    Friend WithEvents TXT_Alt As Label
    Friend WithEvents Value_Alt As Label
    Friend WithEvents Value_Lng As Label
    Friend WithEvents Value_Lat As Label
    Friend WithEvents TXT_Info As Label
    Friend WithEvents Blicking As Timer
    Friend WithEvents Value_Rad As Label
    Friend WithEvents TXT_Rad As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Line_Top As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Line_Bottom As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PIC_Opacity As PictureBox
    Friend WithEvents BTN_OpacityDown As PictureBox
    Friend WithEvents BTN_OpacityUp As PictureBox
    Friend WithEvents BTN_Close As PictureBox
    Friend WithEvents BTN_Map As PictureBox
    Friend WithEvents BTN_Range2 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label12 As Label
End Class
