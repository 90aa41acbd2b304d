Partial Class Panel_Map
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Map))
        Me.Border_Bottom = New System.Windows.Forms.Label()
        Me.Border_Right = New System.Windows.Forms.Label()
        Me.Border_Left = New System.Windows.Forms.Label()
        Me.Border_Top = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.Panel_LocData = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TB_Notes = New System.Windows.Forms.TextBox()
        Me.TXT_SVNotes = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TB_LocName = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label_Type = New System.Windows.Forms.Label()
        Me.TXT_SVLatitude = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TXT_SVLongitude = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.BTN_Cancel = New System.Windows.Forms.Label()
        Me.BTN_Save = New System.Windows.Forms.Label()
        Me.TB_LONG = New System.Windows.Forms.TextBox()
        Me.TB_LAT = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel_Confirm = New System.Windows.Forms.Panel()
        Me.BTN_No = New System.Windows.Forms.Label()
        Me.BTN_Yes = New System.Windows.Forms.Label()
        Me.Panel_MapDisplay = New System.Windows.Forms.Panel()
        Me.Panel_Legend = New System.Windows.Forms.Panel()
        Me.Panel_RangeMeter = New System.Windows.Forms.Panel()
        Me.PIC_RangeMarker = New System.Windows.Forms.PictureBox()
        Me.Value_Range = New System.Windows.Forms.Label()
        Me.Panel_MouseIcons = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Panel_Filter = New System.Windows.Forms.Panel()
        Me.Opt14 = New System.Windows.Forms.Label()
        Me.Opt13 = New System.Windows.Forms.Label()
        Me.PICFilter_LocType12 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType11 = New System.Windows.Forms.PictureBox()
        Me.Opt12 = New System.Windows.Forms.Label()
        Me.Opt11 = New System.Windows.Forms.Label()
        Me.Opt10 = New System.Windows.Forms.Label()
        Me.Opt9 = New System.Windows.Forms.Label()
        Me.Opt8 = New System.Windows.Forms.Label()
        Me.PICFilter_LocType6 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType5 = New System.Windows.Forms.PictureBox()
        Me.Opt7 = New System.Windows.Forms.Label()
        Me.PICFilter_LocType10 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType9 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType7 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType8 = New System.Windows.Forms.PictureBox()
        Me.Opt6 = New System.Windows.Forms.Label()
        Me.Opt5 = New System.Windows.Forms.Label()
        Me.Opt4 = New System.Windows.Forms.Label()
        Me.Opt3 = New System.Windows.Forms.Label()
        Me.Opt2 = New System.Windows.Forms.Label()
        Me.Opt1 = New System.Windows.Forms.Label()
        Me.PICFilter_Settlement = New System.Windows.Forms.PictureBox()
        Me.PICFilter_Port = New System.Windows.Forms.PictureBox()
        Me.Opt0 = New System.Windows.Forms.Label()
        Me.PICFilter_LocType4 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType3 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType2 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType0 = New System.Windows.Forms.PictureBox()
        Me.PICFilter_LocType1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel_Add = New System.Windows.Forms.Panel()
        Me.Add_Type12 = New System.Windows.Forms.PictureBox()
        Me.Add_Type11 = New System.Windows.Forms.PictureBox()
        Me.Add_Type10 = New System.Windows.Forms.PictureBox()
        Me.Add_Type9 = New System.Windows.Forms.PictureBox()
        Me.Add_Type8 = New System.Windows.Forms.PictureBox()
        Me.Add_Type7 = New System.Windows.Forms.PictureBox()
        Me.Add_Type5 = New System.Windows.Forms.PictureBox()
        Me.Add_Type6 = New System.Windows.Forms.PictureBox()
        Me.Add_Type4 = New System.Windows.Forms.PictureBox()
        Me.Add_Type3 = New System.Windows.Forms.PictureBox()
        Me.Add_Type2 = New System.Windows.Forms.PictureBox()
        Me.Add_Type0 = New System.Windows.Forms.PictureBox()
        Me.Add_Type1 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel_MapValues = New System.Windows.Forms.Panel()
        Me.TXT_Latitude = New System.Windows.Forms.Label()
        Me.TXT_Lng = New System.Windows.Forms.Label()
        Me.TXT_Alt = New System.Windows.Forms.Label()
        Me.Val_Lat = New System.Windows.Forms.Label()
        Me.Val_Lng = New System.Windows.Forms.Label()
        Me.Value_Head = New System.Windows.Forms.Label()
        Me.Value_Alt = New System.Windows.Forms.Label()
        Me.TXT_Head = New System.Windows.Forms.Label()
        Me.TXT_Rad = New System.Windows.Forms.Label()
        Me.Value_Rad = New System.Windows.Forms.Label()
        Me.Panel_MapTools = New System.Windows.Forms.Panel()
        Me.BTN_LocNames = New System.Windows.Forms.PictureBox()
        Me.BTN_Legend = New System.Windows.Forms.PictureBox()
        Me.BTN_FilterLocations = New System.Windows.Forms.PictureBox()
        Me.BTN_AddLocation = New System.Windows.Forms.PictureBox()
        Me.Panel_LocationInfo = New System.Windows.Forms.Panel()
        Me.Loc_Notes = New System.Windows.Forms.TextBox()
        Me.BTN_Delete = New System.Windows.Forms.PictureBox()
        Me.BTN_Notes = New System.Windows.Forms.PictureBox()
        Me.BTN_Bookmark = New System.Windows.Forms.PictureBox()
        Me.BTN_Destination = New System.Windows.Forms.PictureBox()
        Me.INFOB_Value_Visits = New System.Windows.Forms.Label()
        Me.BTN_Close = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.INFOB_TXT_Distance = New System.Windows.Forms.Label()
        Me.INFOB_Value_Distance = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Line_Bottom = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.INFOB_TXT_Visits = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.INFOB_TXT_LocName = New System.Windows.Forms.Label()
        Me.INFOB_TXT_Latitude = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.INFOB_Value_Latitude = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.INFOB_TXT_LocType = New System.Windows.Forms.Label()
        Me.INFOB_TXT_Longitude = New System.Windows.Forms.Label()
        Me.INFOB_Value_Longitude = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.INFOB_TXT_DateCreated = New System.Windows.Forms.Label()
        Me.INFOB_Value_DateCreated = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Border_LocInfo = New System.Windows.Forms.Label()
        Me.Panel_Zoom = New System.Windows.Forms.Panel()
        Me.BTN_ZoomIn = New System.Windows.Forms.PictureBox()
        Me.Zoom_Level9 = New System.Windows.Forms.Label()
        Me.Zoom_Level8 = New System.Windows.Forms.Label()
        Me.Zoom_Level7 = New System.Windows.Forms.Label()
        Me.Zoom_Level1 = New System.Windows.Forms.Label()
        Me.Zoom_Level6 = New System.Windows.Forms.Label()
        Me.BTN_ZoomOut = New System.Windows.Forms.PictureBox()
        Me.Zoom_Level5 = New System.Windows.Forms.Label()
        Me.Zoom_Level2 = New System.Windows.Forms.Label()
        Me.Zoom_Level4 = New System.Windows.Forms.Label()
        Me.Zoom_Level3 = New System.Windows.Forms.Label()
        Me.Value_ZoomLevel = New System.Windows.Forms.Label()
        Me.Panel_LocData.SuspendLayout()
        Me.Panel_Confirm.SuspendLayout()
        Me.Panel_MapDisplay.SuspendLayout()
        Me.Panel_RangeMeter.SuspendLayout()
        CType(Me.PIC_RangeMarker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_MouseIcons.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Filter.SuspendLayout()
        CType(Me.PICFilter_LocType12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_Settlement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_Port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICFilter_LocType1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Add.SuspendLayout()
        CType(Me.Add_Type12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Add_Type1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_MapValues.SuspendLayout()
        Me.Panel_MapTools.SuspendLayout()
        CType(Me.BTN_LocNames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Legend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_FilterLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_AddLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_LocationInfo.SuspendLayout()
        CType(Me.BTN_Delete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Notes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Bookmark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Destination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Zoom.SuspendLayout()
        CType(Me.BTN_ZoomIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ZoomOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Border_Bottom
        '
        Me.Border_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Border_Bottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.Border_Bottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Border_Bottom.ForeColor = System.Drawing.Color.Black
        Me.Border_Bottom.Location = New System.Drawing.Point(0, 742)
        Me.Border_Bottom.Name = "Border_Bottom"
        Me.Border_Bottom.Size = New System.Drawing.Size(1446, 3)
        Me.Border_Bottom.TabIndex = 29
        Me.Border_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Border_Right
        '
        Me.Border_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Border_Right.Cursor = System.Windows.Forms.Cursors.Default
        Me.Border_Right.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Border_Right.ForeColor = System.Drawing.Color.Black
        Me.Border_Right.Location = New System.Drawing.Point(1443, 19)
        Me.Border_Right.Name = "Border_Right"
        Me.Border_Right.Size = New System.Drawing.Size(3, 726)
        Me.Border_Right.TabIndex = 26
        Me.Border_Right.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Border_Left
        '
        Me.Border_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Border_Left.Cursor = System.Windows.Forms.Cursors.Default
        Me.Border_Left.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Border_Left.ForeColor = System.Drawing.Color.Black
        Me.Border_Left.Location = New System.Drawing.Point(0, 19)
        Me.Border_Left.Name = "Border_Left"
        Me.Border_Left.Size = New System.Drawing.Size(3, 726)
        Me.Border_Left.TabIndex = 27
        Me.Border_Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Border_Top
        '
        Me.Border_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Border_Top.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Border_Top.ForeColor = System.Drawing.Color.Black
        Me.Border_Top.Location = New System.Drawing.Point(0, 19)
        Me.Border_Top.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Border_Top.Name = "Border_Top"
        Me.Border_Top.Size = New System.Drawing.Size(1446, 3)
        Me.Border_Top.TabIndex = 1463
        Me.Border_Top.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(150, 19)
        Me.BTN_Control.TabIndex = 1537
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(473, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(500, 19)
        Me.Panel_Info.TabIndex = 1536
        Me.Panel_Info.Text = "PLANETARY MAP"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(1296, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(150, 19)
        Me.BTN_Hide.TabIndex = 1535
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_LocData
        '
        Me.Panel_LocData.BackColor = System.Drawing.Color.Black
        Me.Panel_LocData.Controls.Add(Me.Label49)
        Me.Panel_LocData.Controls.Add(Me.Label50)
        Me.Panel_LocData.Controls.Add(Me.Label47)
        Me.Panel_LocData.Controls.Add(Me.Label48)
        Me.Panel_LocData.Controls.Add(Me.Label45)
        Me.Panel_LocData.Controls.Add(Me.Label46)
        Me.Panel_LocData.Controls.Add(Me.Label43)
        Me.Panel_LocData.Controls.Add(Me.Label44)
        Me.Panel_LocData.Controls.Add(Me.TB_Notes)
        Me.Panel_LocData.Controls.Add(Me.TXT_SVNotes)
        Me.Panel_LocData.Controls.Add(Me.Label42)
        Me.Panel_LocData.Controls.Add(Me.TB_LocName)
        Me.Panel_LocData.Controls.Add(Me.Label37)
        Me.Panel_LocData.Controls.Add(Me.Label38)
        Me.Panel_LocData.Controls.Add(Me.Label_Type)
        Me.Panel_LocData.Controls.Add(Me.TXT_SVLatitude)
        Me.Panel_LocData.Controls.Add(Me.Label34)
        Me.Panel_LocData.Controls.Add(Me.TXT_SVLongitude)
        Me.Panel_LocData.Controls.Add(Me.Label36)
        Me.Panel_LocData.Controls.Add(Me.BTN_Cancel)
        Me.Panel_LocData.Controls.Add(Me.BTN_Save)
        Me.Panel_LocData.Controls.Add(Me.TB_LONG)
        Me.Panel_LocData.Controls.Add(Me.TB_LAT)
        Me.Panel_LocData.Controls.Add(Me.Label40)
        Me.Panel_LocData.ForeColor = System.Drawing.Color.White
        Me.Panel_LocData.Location = New System.Drawing.Point(505, 360)
        Me.Panel_LocData.Name = "Panel_LocData"
        Me.Panel_LocData.Size = New System.Drawing.Size(376, 235)
        Me.Panel_LocData.TabIndex = 1546
        Me.Panel_LocData.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoEllipsis = True
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(374, 199)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(2, 20)
        Me.Label49.TabIndex = 2326
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.AutoEllipsis = True
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(356, 219)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(20, 2)
        Me.Label50.TabIndex = 2325
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.AutoEllipsis = True
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(0, 199)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(2, 20)
        Me.Label47.TabIndex = 2324
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.AutoEllipsis = True
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label48.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(0, 217)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 2)
        Me.Label48.TabIndex = 2323
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoEllipsis = True
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(0, 0)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(2, 20)
        Me.Label45.TabIndex = 2322
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.AutoEllipsis = True
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(0, 0)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(20, 2)
        Me.Label46.TabIndex = 2321
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.AutoEllipsis = True
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label43.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(374, 0)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(2, 20)
        Me.Label43.TabIndex = 2320
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.AutoEllipsis = True
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(356, 0)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(20, 2)
        Me.Label44.TabIndex = 2319
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Notes
        '
        Me.TB_Notes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_Notes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Notes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Notes.ForeColor = System.Drawing.Color.White
        Me.TB_Notes.Location = New System.Drawing.Point(20, 140)
        Me.TB_Notes.Multiline = True
        Me.TB_Notes.Name = "TB_Notes"
        Me.TB_Notes.Size = New System.Drawing.Size(336, 55)
        Me.TB_Notes.TabIndex = 2318
        Me.TB_Notes.Text = "abc"
        '
        'TXT_SVNotes
        '
        Me.TXT_SVNotes.AutoEllipsis = True
        Me.TXT_SVNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SVNotes.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SVNotes.ForeColor = System.Drawing.Color.Black
        Me.TXT_SVNotes.Location = New System.Drawing.Point(20, 123)
        Me.TXT_SVNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SVNotes.Name = "TXT_SVNotes"
        Me.TXT_SVNotes.Size = New System.Drawing.Size(157, 16)
        Me.TXT_SVNotes.TabIndex = 2240
        Me.TXT_SVNotes.Text = "NOTES"
        Me.TXT_SVNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.AutoEllipsis = True
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(20, 139)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(336, 1)
        Me.Label42.TabIndex = 2241
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_LocName
        '
        Me.TB_LocName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_LocName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_LocName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_LocName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_LocName.ForeColor = System.Drawing.Color.White
        Me.TB_LocName.Location = New System.Drawing.Point(22, 23)
        Me.TB_LocName.Multiline = True
        Me.TB_LocName.Name = "TB_LocName"
        Me.TB_LocName.Size = New System.Drawing.Size(332, 18)
        Me.TB_LocName.TabIndex = 1719
        Me.TB_LocName.Text = "ABC"
        Me.TB_LocName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Label37.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(20, 21)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(336, 20)
        Me.Label37.TabIndex = 2237
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(20, 41)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(336, 2)
        Me.Label38.TabIndex = 2236
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Type
        '
        Me.Label_Type.AutoEllipsis = True
        Me.Label_Type.BackColor = System.Drawing.Color.Black
        Me.Label_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_Type.Location = New System.Drawing.Point(20, 43)
        Me.Label_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Type.Name = "Label_Type"
        Me.Label_Type.Size = New System.Drawing.Size(336, 20)
        Me.Label_Type.TabIndex = 2238
        Me.Label_Type.Text = "LOCATION TYPE"
        Me.Label_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SVLatitude
        '
        Me.TXT_SVLatitude.AutoEllipsis = True
        Me.TXT_SVLatitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SVLatitude.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SVLatitude.ForeColor = System.Drawing.Color.Black
        Me.TXT_SVLatitude.Location = New System.Drawing.Point(20, 69)
        Me.TXT_SVLatitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SVLatitude.Name = "TXT_SVLatitude"
        Me.TXT_SVLatitude.Size = New System.Drawing.Size(157, 16)
        Me.TXT_SVLatitude.TabIndex = 2231
        Me.TXT_SVLatitude.Text = "LATITUDE"
        Me.TXT_SVLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoEllipsis = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(20, 85)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(336, 1)
        Me.Label34.TabIndex = 2232
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_SVLongitude
        '
        Me.TXT_SVLongitude.AutoEllipsis = True
        Me.TXT_SVLongitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SVLongitude.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SVLongitude.ForeColor = System.Drawing.Color.Black
        Me.TXT_SVLongitude.Location = New System.Drawing.Point(20, 96)
        Me.TXT_SVLongitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SVLongitude.Name = "TXT_SVLongitude"
        Me.TXT_SVLongitude.Size = New System.Drawing.Size(157, 16)
        Me.TXT_SVLongitude.TabIndex = 2233
        Me.TXT_SVLongitude.Text = "LONGITUDE"
        Me.TXT_SVLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(20, 112)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(336, 1)
        Me.Label36.TabIndex = 2234
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Cancel
        '
        Me.BTN_Cancel.BackColor = System.Drawing.Color.Black
        Me.BTN_Cancel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Cancel.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Cancel.ForeColor = System.Drawing.Color.White
        Me.BTN_Cancel.Location = New System.Drawing.Point(30, 209)
        Me.BTN_Cancel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Cancel.Name = "BTN_Cancel"
        Me.BTN_Cancel.Size = New System.Drawing.Size(150, 20)
        Me.BTN_Cancel.TabIndex = 1728
        Me.BTN_Cancel.Text = "CANCEL"
        Me.BTN_Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Save
        '
        Me.BTN_Save.BackColor = System.Drawing.Color.Black
        Me.BTN_Save.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Save.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Save.ForeColor = System.Drawing.Color.White
        Me.BTN_Save.Location = New System.Drawing.Point(196, 209)
        Me.BTN_Save.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(150, 20)
        Me.BTN_Save.TabIndex = 1727
        Me.BTN_Save.Text = "SAVE"
        Me.BTN_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_LONG
        '
        Me.TB_LONG.BackColor = System.Drawing.Color.Black
        Me.TB_LONG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_LONG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_LONG.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_LONG.ForeColor = System.Drawing.Color.White
        Me.TB_LONG.Location = New System.Drawing.Point(178, 97)
        Me.TB_LONG.Multiline = True
        Me.TB_LONG.Name = "TB_LONG"
        Me.TB_LONG.Size = New System.Drawing.Size(176, 18)
        Me.TB_LONG.TabIndex = 1723
        Me.TB_LONG.Text = "ABC"
        Me.TB_LONG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_LAT
        '
        Me.TB_LAT.BackColor = System.Drawing.Color.Black
        Me.TB_LAT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_LAT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_LAT.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_LAT.ForeColor = System.Drawing.Color.White
        Me.TB_LAT.Location = New System.Drawing.Point(178, 70)
        Me.TB_LAT.Multiline = True
        Me.TB_LAT.Name = "TB_LAT"
        Me.TB_LAT.Size = New System.Drawing.Size(176, 18)
        Me.TB_LAT.TabIndex = 1721
        Me.TB_LAT.Text = "ABC"
        Me.TB_LAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Black
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(18, 18)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(340, 179)
        Me.Label40.TabIndex = 2235
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Confirm
        '
        Me.Panel_Confirm.BackColor = System.Drawing.Color.Black
        Me.Panel_Confirm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Confirm.Controls.Add(Me.BTN_No)
        Me.Panel_Confirm.Controls.Add(Me.BTN_Yes)
        Me.Panel_Confirm.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Confirm.ForeColor = System.Drawing.Color.White
        Me.Panel_Confirm.Location = New System.Drawing.Point(554, 256)
        Me.Panel_Confirm.Name = "Panel_Confirm"
        Me.Panel_Confirm.Size = New System.Drawing.Size(324, 30)
        Me.Panel_Confirm.TabIndex = 1548
        Me.Panel_Confirm.Visible = False
        '
        'BTN_No
        '
        Me.BTN_No.BackColor = System.Drawing.Color.Black
        Me.BTN_No.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_No.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_No.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_No.ForeColor = System.Drawing.Color.White
        Me.BTN_No.Location = New System.Drawing.Point(10, 4)
        Me.BTN_No.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_No.Name = "BTN_No"
        Me.BTN_No.Size = New System.Drawing.Size(130, 20)
        Me.BTN_No.TabIndex = 1728
        Me.BTN_No.Text = "NO"
        Me.BTN_No.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Yes
        '
        Me.BTN_Yes.BackColor = System.Drawing.Color.Black
        Me.BTN_Yes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Yes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Yes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Yes.ForeColor = System.Drawing.Color.White
        Me.BTN_Yes.Location = New System.Drawing.Point(184, 4)
        Me.BTN_Yes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Yes.Name = "BTN_Yes"
        Me.BTN_Yes.Size = New System.Drawing.Size(130, 20)
        Me.BTN_Yes.TabIndex = 1727
        Me.BTN_Yes.Text = "YES"
        Me.BTN_Yes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_MapDisplay
        '
        Me.Panel_MapDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_Legend)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_RangeMeter)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_MouseIcons)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_Filter)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_Add)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_Confirm)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_MapValues)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_MapTools)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_LocData)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_LocationInfo)
        Me.Panel_MapDisplay.Controls.Add(Me.Panel_Zoom)
        Me.Panel_MapDisplay.Location = New System.Drawing.Point(2, 22)
        Me.Panel_MapDisplay.Name = "Panel_MapDisplay"
        Me.Panel_MapDisplay.Size = New System.Drawing.Size(1440, 720)
        Me.Panel_MapDisplay.TabIndex = 1567
        '
        'Panel_Legend
        '
        Me.Panel_Legend.BackColor = System.Drawing.Color.Black
        Me.Panel_Legend.Location = New System.Drawing.Point(1019, 185)
        Me.Panel_Legend.Name = "Panel_Legend"
        Me.Panel_Legend.Size = New System.Drawing.Size(336, 104)
        Me.Panel_Legend.TabIndex = 2170
        Me.Panel_Legend.Visible = False
        '
        'Panel_RangeMeter
        '
        Me.Panel_RangeMeter.BackColor = System.Drawing.Color.Transparent
        Me.Panel_RangeMeter.Controls.Add(Me.PIC_RangeMarker)
        Me.Panel_RangeMeter.Controls.Add(Me.Value_Range)
        Me.Panel_RangeMeter.Location = New System.Drawing.Point(30, 645)
        Me.Panel_RangeMeter.Name = "Panel_RangeMeter"
        Me.Panel_RangeMeter.Size = New System.Drawing.Size(120, 50)
        Me.Panel_RangeMeter.TabIndex = 2174
        '
        'PIC_RangeMarker
        '
        Me.PIC_RangeMarker.BackColor = System.Drawing.Color.Black
        Me.PIC_RangeMarker.Image = CType(resources.GetObject("PIC_RangeMarker.Image"), System.Drawing.Image)
        Me.PIC_RangeMarker.Location = New System.Drawing.Point(0, 0)
        Me.PIC_RangeMarker.Name = "PIC_RangeMarker"
        Me.PIC_RangeMarker.Size = New System.Drawing.Size(120, 25)
        Me.PIC_RangeMarker.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC_RangeMarker.TabIndex = 1550
        Me.PIC_RangeMarker.TabStop = False
        '
        'Value_Range
        '
        Me.Value_Range.BackColor = System.Drawing.Color.Black
        Me.Value_Range.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Range.Location = New System.Drawing.Point(0, 30)
        Me.Value_Range.Name = "Value_Range"
        Me.Value_Range.Size = New System.Drawing.Size(120, 20)
        Me.Value_Range.TabIndex = 1551
        Me.Value_Range.Text = "88.888 KM"
        Me.Value_Range.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_MouseIcons
        '
        Me.Panel_MouseIcons.BackColor = System.Drawing.Color.Transparent
        Me.Panel_MouseIcons.Controls.Add(Me.PictureBox3)
        Me.Panel_MouseIcons.Controls.Add(Me.PictureBox9)
        Me.Panel_MouseIcons.Location = New System.Drawing.Point(30, 30)
        Me.Panel_MouseIcons.Name = "Panel_MouseIcons"
        Me.Panel_MouseIcons.Size = New System.Drawing.Size(70, 50)
        Me.Panel_MouseIcons.TabIndex = 2173
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Black
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(36, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(30, 50)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 1572
        Me.PictureBox3.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Black
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(30, 50)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 1541
        Me.PictureBox9.TabStop = False
        '
        'Panel_Filter
        '
        Me.Panel_Filter.BackColor = System.Drawing.Color.Black
        Me.Panel_Filter.Controls.Add(Me.Opt14)
        Me.Panel_Filter.Controls.Add(Me.Opt13)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType12)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType11)
        Me.Panel_Filter.Controls.Add(Me.Opt12)
        Me.Panel_Filter.Controls.Add(Me.Opt11)
        Me.Panel_Filter.Controls.Add(Me.Opt10)
        Me.Panel_Filter.Controls.Add(Me.Opt9)
        Me.Panel_Filter.Controls.Add(Me.Opt8)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType6)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType5)
        Me.Panel_Filter.Controls.Add(Me.Opt7)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType10)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType9)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType7)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType8)
        Me.Panel_Filter.Controls.Add(Me.Opt6)
        Me.Panel_Filter.Controls.Add(Me.Opt5)
        Me.Panel_Filter.Controls.Add(Me.Opt4)
        Me.Panel_Filter.Controls.Add(Me.Opt3)
        Me.Panel_Filter.Controls.Add(Me.Opt2)
        Me.Panel_Filter.Controls.Add(Me.Opt1)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_Settlement)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_Port)
        Me.Panel_Filter.Controls.Add(Me.Opt0)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType4)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType3)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType2)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType0)
        Me.Panel_Filter.Controls.Add(Me.PICFilter_LocType1)
        Me.Panel_Filter.Controls.Add(Me.Label1)
        Me.Panel_Filter.Controls.Add(Me.Label17)
        Me.Panel_Filter.Controls.Add(Me.Label18)
        Me.Panel_Filter.Controls.Add(Me.Label19)
        Me.Panel_Filter.Controls.Add(Me.Label22)
        Me.Panel_Filter.Controls.Add(Me.Label23)
        Me.Panel_Filter.Controls.Add(Me.Label24)
        Me.Panel_Filter.Controls.Add(Me.Label25)
        Me.Panel_Filter.Location = New System.Drawing.Point(1174, 5)
        Me.Panel_Filter.Name = "Panel_Filter"
        Me.Panel_Filter.Size = New System.Drawing.Size(110, 627)
        Me.Panel_Filter.TabIndex = 2172
        Me.Panel_Filter.Visible = False
        '
        'Opt14
        '
        Me.Opt14.BackColor = System.Drawing.Color.Black
        Me.Opt14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt14.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt14.ForeColor = System.Drawing.Color.Black
        Me.Opt14.Location = New System.Drawing.Point(71, 582)
        Me.Opt14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt14.Name = "Opt14"
        Me.Opt14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt14.Size = New System.Drawing.Size(14, 14)
        Me.Opt14.TabIndex = 2351
        Me.Opt14.Tag = "14"
        Me.Opt14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt13
        '
        Me.Opt13.BackColor = System.Drawing.Color.Black
        Me.Opt13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt13.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt13.ForeColor = System.Drawing.Color.Black
        Me.Opt13.Location = New System.Drawing.Point(71, 542)
        Me.Opt13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt13.Name = "Opt13"
        Me.Opt13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt13.Size = New System.Drawing.Size(14, 14)
        Me.Opt13.TabIndex = 2350
        Me.Opt13.Tag = "13"
        Me.Opt13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PICFilter_LocType12
        '
        Me.PICFilter_LocType12.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType12.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType12.Location = New System.Drawing.Point(21, 576)
        Me.PICFilter_LocType12.Name = "PICFilter_LocType12"
        Me.PICFilter_LocType12.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType12.TabIndex = 2348
        Me.PICFilter_LocType12.TabStop = False
        Me.PICFilter_LocType12.Tag = "14"
        '
        'PICFilter_LocType11
        '
        Me.PICFilter_LocType11.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType11.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType11.Location = New System.Drawing.Point(21, 536)
        Me.PICFilter_LocType11.Name = "PICFilter_LocType11"
        Me.PICFilter_LocType11.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType11.TabIndex = 2349
        Me.PICFilter_LocType11.TabStop = False
        Me.PICFilter_LocType11.Tag = "13"
        '
        'Opt12
        '
        Me.Opt12.BackColor = System.Drawing.Color.Black
        Me.Opt12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt12.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt12.ForeColor = System.Drawing.Color.Black
        Me.Opt12.Location = New System.Drawing.Point(71, 502)
        Me.Opt12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt12.Name = "Opt12"
        Me.Opt12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt12.Size = New System.Drawing.Size(14, 14)
        Me.Opt12.TabIndex = 2347
        Me.Opt12.Tag = "12"
        Me.Opt12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt11
        '
        Me.Opt11.BackColor = System.Drawing.Color.Black
        Me.Opt11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt11.ForeColor = System.Drawing.Color.Black
        Me.Opt11.Location = New System.Drawing.Point(71, 462)
        Me.Opt11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt11.Name = "Opt11"
        Me.Opt11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt11.Size = New System.Drawing.Size(14, 14)
        Me.Opt11.TabIndex = 2346
        Me.Opt11.Tag = "11"
        Me.Opt11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt10
        '
        Me.Opt10.BackColor = System.Drawing.Color.Black
        Me.Opt10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt10.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt10.ForeColor = System.Drawing.Color.Black
        Me.Opt10.Location = New System.Drawing.Point(71, 422)
        Me.Opt10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt10.Name = "Opt10"
        Me.Opt10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt10.Size = New System.Drawing.Size(14, 14)
        Me.Opt10.TabIndex = 2345
        Me.Opt10.Tag = "10"
        Me.Opt10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt9
        '
        Me.Opt9.BackColor = System.Drawing.Color.Black
        Me.Opt9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt9.ForeColor = System.Drawing.Color.Black
        Me.Opt9.Location = New System.Drawing.Point(71, 382)
        Me.Opt9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt9.Name = "Opt9"
        Me.Opt9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt9.Size = New System.Drawing.Size(14, 14)
        Me.Opt9.TabIndex = 2344
        Me.Opt9.Tag = "9"
        Me.Opt9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt8
        '
        Me.Opt8.BackColor = System.Drawing.Color.Black
        Me.Opt8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt8.ForeColor = System.Drawing.Color.Black
        Me.Opt8.Location = New System.Drawing.Point(71, 342)
        Me.Opt8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt8.Name = "Opt8"
        Me.Opt8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt8.Size = New System.Drawing.Size(14, 14)
        Me.Opt8.TabIndex = 2343
        Me.Opt8.Tag = "8"
        Me.Opt8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PICFilter_LocType6
        '
        Me.PICFilter_LocType6.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType6.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType6.Location = New System.Drawing.Point(21, 336)
        Me.PICFilter_LocType6.Name = "PICFilter_LocType6"
        Me.PICFilter_LocType6.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType6.TabIndex = 2342
        Me.PICFilter_LocType6.TabStop = False
        Me.PICFilter_LocType6.Tag = "8"
        '
        'PICFilter_LocType5
        '
        Me.PICFilter_LocType5.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType5.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType5.Location = New System.Drawing.Point(21, 296)
        Me.PICFilter_LocType5.Name = "PICFilter_LocType5"
        Me.PICFilter_LocType5.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType5.TabIndex = 2341
        Me.PICFilter_LocType5.TabStop = False
        Me.PICFilter_LocType5.Tag = "7"
        '
        'Opt7
        '
        Me.Opt7.BackColor = System.Drawing.Color.Black
        Me.Opt7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt7.ForeColor = System.Drawing.Color.Black
        Me.Opt7.Location = New System.Drawing.Point(71, 302)
        Me.Opt7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt7.Name = "Opt7"
        Me.Opt7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt7.Size = New System.Drawing.Size(14, 14)
        Me.Opt7.TabIndex = 2340
        Me.Opt7.Tag = "7"
        Me.Opt7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PICFilter_LocType10
        '
        Me.PICFilter_LocType10.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType10.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType10.Location = New System.Drawing.Point(21, 496)
        Me.PICFilter_LocType10.Name = "PICFilter_LocType10"
        Me.PICFilter_LocType10.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType10.TabIndex = 2337
        Me.PICFilter_LocType10.TabStop = False
        Me.PICFilter_LocType10.Tag = "12"
        '
        'PICFilter_LocType9
        '
        Me.PICFilter_LocType9.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType9.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType9.Location = New System.Drawing.Point(21, 456)
        Me.PICFilter_LocType9.Name = "PICFilter_LocType9"
        Me.PICFilter_LocType9.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType9.TabIndex = 2338
        Me.PICFilter_LocType9.TabStop = False
        Me.PICFilter_LocType9.Tag = "11"
        '
        'PICFilter_LocType7
        '
        Me.PICFilter_LocType7.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType7.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType7.Location = New System.Drawing.Point(21, 376)
        Me.PICFilter_LocType7.Name = "PICFilter_LocType7"
        Me.PICFilter_LocType7.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType7.TabIndex = 2336
        Me.PICFilter_LocType7.TabStop = False
        Me.PICFilter_LocType7.Tag = "9"
        '
        'PICFilter_LocType8
        '
        Me.PICFilter_LocType8.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType8.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType8.Location = New System.Drawing.Point(21, 416)
        Me.PICFilter_LocType8.Name = "PICFilter_LocType8"
        Me.PICFilter_LocType8.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType8.TabIndex = 2335
        Me.PICFilter_LocType8.TabStop = False
        Me.PICFilter_LocType8.Tag = "10"
        '
        'Opt6
        '
        Me.Opt6.BackColor = System.Drawing.Color.Black
        Me.Opt6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt6.ForeColor = System.Drawing.Color.Black
        Me.Opt6.Location = New System.Drawing.Point(71, 264)
        Me.Opt6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt6.Name = "Opt6"
        Me.Opt6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt6.Size = New System.Drawing.Size(14, 14)
        Me.Opt6.TabIndex = 2334
        Me.Opt6.Tag = "6"
        Me.Opt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt5
        '
        Me.Opt5.BackColor = System.Drawing.Color.Black
        Me.Opt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt5.ForeColor = System.Drawing.Color.Black
        Me.Opt5.Location = New System.Drawing.Point(71, 224)
        Me.Opt5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt5.Name = "Opt5"
        Me.Opt5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt5.Size = New System.Drawing.Size(14, 14)
        Me.Opt5.TabIndex = 2333
        Me.Opt5.Tag = "5"
        Me.Opt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt4
        '
        Me.Opt4.BackColor = System.Drawing.Color.Black
        Me.Opt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt4.ForeColor = System.Drawing.Color.Black
        Me.Opt4.Location = New System.Drawing.Point(71, 184)
        Me.Opt4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt4.Name = "Opt4"
        Me.Opt4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt4.Size = New System.Drawing.Size(14, 14)
        Me.Opt4.TabIndex = 2332
        Me.Opt4.Tag = "4"
        Me.Opt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt3
        '
        Me.Opt3.BackColor = System.Drawing.Color.Black
        Me.Opt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt3.ForeColor = System.Drawing.Color.Black
        Me.Opt3.Location = New System.Drawing.Point(71, 144)
        Me.Opt3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt3.Name = "Opt3"
        Me.Opt3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt3.Size = New System.Drawing.Size(14, 14)
        Me.Opt3.TabIndex = 2331
        Me.Opt3.Tag = "3"
        Me.Opt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt2
        '
        Me.Opt2.BackColor = System.Drawing.Color.Black
        Me.Opt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt2.ForeColor = System.Drawing.Color.Black
        Me.Opt2.Location = New System.Drawing.Point(71, 104)
        Me.Opt2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt2.Name = "Opt2"
        Me.Opt2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt2.Size = New System.Drawing.Size(14, 14)
        Me.Opt2.TabIndex = 2330
        Me.Opt2.Tag = "2"
        Me.Opt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Opt1
        '
        Me.Opt1.BackColor = System.Drawing.Color.Black
        Me.Opt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt1.ForeColor = System.Drawing.Color.Black
        Me.Opt1.Location = New System.Drawing.Point(71, 64)
        Me.Opt1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt1.Name = "Opt1"
        Me.Opt1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt1.Size = New System.Drawing.Size(14, 14)
        Me.Opt1.TabIndex = 2329
        Me.Opt1.Tag = "1"
        Me.Opt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PICFilter_Settlement
        '
        Me.PICFilter_Settlement.BackColor = System.Drawing.Color.Black
        Me.PICFilter_Settlement.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_Settlement.Location = New System.Drawing.Point(21, 56)
        Me.PICFilter_Settlement.Name = "PICFilter_Settlement"
        Me.PICFilter_Settlement.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_Settlement.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_Settlement.TabIndex = 2328
        Me.PICFilter_Settlement.TabStop = False
        Me.PICFilter_Settlement.Tag = "1"
        '
        'PICFilter_Port
        '
        Me.PICFilter_Port.BackColor = System.Drawing.Color.Black
        Me.PICFilter_Port.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_Port.Location = New System.Drawing.Point(21, 16)
        Me.PICFilter_Port.Name = "PICFilter_Port"
        Me.PICFilter_Port.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_Port.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_Port.TabIndex = 2327
        Me.PICFilter_Port.TabStop = False
        Me.PICFilter_Port.Tag = "0"
        '
        'Opt0
        '
        Me.Opt0.BackColor = System.Drawing.Color.Black
        Me.Opt0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Opt0.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt0.ForeColor = System.Drawing.Color.Black
        Me.Opt0.Location = New System.Drawing.Point(71, 24)
        Me.Opt0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Opt0.Name = "Opt0"
        Me.Opt0.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Opt0.Size = New System.Drawing.Size(14, 14)
        Me.Opt0.TabIndex = 2326
        Me.Opt0.Tag = "0"
        Me.Opt0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PICFilter_LocType4
        '
        Me.PICFilter_LocType4.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType4.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType4.Location = New System.Drawing.Point(21, 256)
        Me.PICFilter_LocType4.Name = "PICFilter_LocType4"
        Me.PICFilter_LocType4.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType4.TabIndex = 2317
        Me.PICFilter_LocType4.TabStop = False
        Me.PICFilter_LocType4.Tag = "6"
        '
        'PICFilter_LocType3
        '
        Me.PICFilter_LocType3.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType3.Location = New System.Drawing.Point(21, 216)
        Me.PICFilter_LocType3.Name = "PICFilter_LocType3"
        Me.PICFilter_LocType3.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType3.TabIndex = 2316
        Me.PICFilter_LocType3.TabStop = False
        Me.PICFilter_LocType3.Tag = "5"
        '
        'PICFilter_LocType2
        '
        Me.PICFilter_LocType2.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType2.Location = New System.Drawing.Point(21, 176)
        Me.PICFilter_LocType2.Name = "PICFilter_LocType2"
        Me.PICFilter_LocType2.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType2.TabIndex = 2316
        Me.PICFilter_LocType2.TabStop = False
        Me.PICFilter_LocType2.Tag = "4"
        '
        'PICFilter_LocType0
        '
        Me.PICFilter_LocType0.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType0.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType0.Location = New System.Drawing.Point(21, 96)
        Me.PICFilter_LocType0.Name = "PICFilter_LocType0"
        Me.PICFilter_LocType0.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType0.TabIndex = 2314
        Me.PICFilter_LocType0.TabStop = False
        Me.PICFilter_LocType0.Tag = "2"
        '
        'PICFilter_LocType1
        '
        Me.PICFilter_LocType1.BackColor = System.Drawing.Color.Black
        Me.PICFilter_LocType1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PICFilter_LocType1.Location = New System.Drawing.Point(21, 136)
        Me.PICFilter_LocType1.Name = "PICFilter_LocType1"
        Me.PICFilter_LocType1.Size = New System.Drawing.Size(30, 30)
        Me.PICFilter_LocType1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PICFilter_LocType1.TabIndex = 2313
        Me.PICFilter_LocType1.TabStop = False
        Me.PICFilter_LocType1.Tag = "3"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(108, 607)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 20)
        Me.Label1.TabIndex = 2311
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(108, 0)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 20)
        Me.Label17.TabIndex = 2310
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(0, 607)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(2, 20)
        Me.Label18.TabIndex = 2309
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(2, 20)
        Me.Label19.TabIndex = 2308
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(90, 625)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 2)
        Me.Label22.TabIndex = 2307
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(90, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 2)
        Me.Label23.TabIndex = 2306
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(0, 625)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 2)
        Me.Label24.TabIndex = 2302
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(0, 0)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 2)
        Me.Label25.TabIndex = 2301
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Add
        '
        Me.Panel_Add.BackColor = System.Drawing.Color.Black
        Me.Panel_Add.Controls.Add(Me.Add_Type12)
        Me.Panel_Add.Controls.Add(Me.Add_Type11)
        Me.Panel_Add.Controls.Add(Me.Add_Type10)
        Me.Panel_Add.Controls.Add(Me.Add_Type9)
        Me.Panel_Add.Controls.Add(Me.Add_Type8)
        Me.Panel_Add.Controls.Add(Me.Add_Type7)
        Me.Panel_Add.Controls.Add(Me.Add_Type5)
        Me.Panel_Add.Controls.Add(Me.Add_Type6)
        Me.Panel_Add.Controls.Add(Me.Add_Type4)
        Me.Panel_Add.Controls.Add(Me.Add_Type3)
        Me.Panel_Add.Controls.Add(Me.Add_Type2)
        Me.Panel_Add.Controls.Add(Me.Add_Type0)
        Me.Panel_Add.Controls.Add(Me.Add_Type1)
        Me.Panel_Add.Controls.Add(Me.Label26)
        Me.Panel_Add.Controls.Add(Me.Label27)
        Me.Panel_Add.Controls.Add(Me.Label28)
        Me.Panel_Add.Controls.Add(Me.Label29)
        Me.Panel_Add.Controls.Add(Me.Label30)
        Me.Panel_Add.Controls.Add(Me.Label31)
        Me.Panel_Add.Controls.Add(Me.Label32)
        Me.Panel_Add.Controls.Add(Me.Label33)
        Me.Panel_Add.Location = New System.Drawing.Point(1305, 55)
        Me.Panel_Add.Name = "Panel_Add"
        Me.Panel_Add.Size = New System.Drawing.Size(70, 550)
        Me.Panel_Add.TabIndex = 2171
        Me.Panel_Add.Visible = False
        '
        'Add_Type12
        '
        Me.Add_Type12.BackColor = System.Drawing.Color.Black
        Me.Add_Type12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type12.Location = New System.Drawing.Point(20, 500)
        Me.Add_Type12.Name = "Add_Type12"
        Me.Add_Type12.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type12.TabIndex = 2325
        Me.Add_Type12.TabStop = False
        Me.Add_Type12.Tag = "12"
        '
        'Add_Type11
        '
        Me.Add_Type11.BackColor = System.Drawing.Color.Black
        Me.Add_Type11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type11.Location = New System.Drawing.Point(20, 460)
        Me.Add_Type11.Name = "Add_Type11"
        Me.Add_Type11.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type11.TabIndex = 2324
        Me.Add_Type11.TabStop = False
        Me.Add_Type11.Tag = "11"
        '
        'Add_Type10
        '
        Me.Add_Type10.BackColor = System.Drawing.Color.Black
        Me.Add_Type10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type10.Location = New System.Drawing.Point(20, 420)
        Me.Add_Type10.Name = "Add_Type10"
        Me.Add_Type10.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type10.TabIndex = 2323
        Me.Add_Type10.TabStop = False
        Me.Add_Type10.Tag = "10"
        '
        'Add_Type9
        '
        Me.Add_Type9.BackColor = System.Drawing.Color.Black
        Me.Add_Type9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type9.Location = New System.Drawing.Point(20, 380)
        Me.Add_Type9.Name = "Add_Type9"
        Me.Add_Type9.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type9.TabIndex = 2322
        Me.Add_Type9.TabStop = False
        Me.Add_Type9.Tag = "9"
        '
        'Add_Type8
        '
        Me.Add_Type8.BackColor = System.Drawing.Color.Black
        Me.Add_Type8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type8.Location = New System.Drawing.Point(20, 340)
        Me.Add_Type8.Name = "Add_Type8"
        Me.Add_Type8.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type8.TabIndex = 2321
        Me.Add_Type8.TabStop = False
        Me.Add_Type8.Tag = "8"
        '
        'Add_Type7
        '
        Me.Add_Type7.BackColor = System.Drawing.Color.Black
        Me.Add_Type7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type7.Location = New System.Drawing.Point(20, 300)
        Me.Add_Type7.Name = "Add_Type7"
        Me.Add_Type7.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type7.TabIndex = 2320
        Me.Add_Type7.TabStop = False
        Me.Add_Type7.Tag = "7"
        '
        'Add_Type5
        '
        Me.Add_Type5.BackColor = System.Drawing.Color.Black
        Me.Add_Type5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type5.Location = New System.Drawing.Point(20, 220)
        Me.Add_Type5.Name = "Add_Type5"
        Me.Add_Type5.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type5.TabIndex = 2319
        Me.Add_Type5.TabStop = False
        Me.Add_Type5.Tag = "5"
        '
        'Add_Type6
        '
        Me.Add_Type6.BackColor = System.Drawing.Color.Black
        Me.Add_Type6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type6.Location = New System.Drawing.Point(20, 260)
        Me.Add_Type6.Name = "Add_Type6"
        Me.Add_Type6.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type6.TabIndex = 2318
        Me.Add_Type6.TabStop = False
        Me.Add_Type6.Tag = "6"
        '
        'Add_Type4
        '
        Me.Add_Type4.BackColor = System.Drawing.Color.Black
        Me.Add_Type4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type4.Location = New System.Drawing.Point(20, 180)
        Me.Add_Type4.Name = "Add_Type4"
        Me.Add_Type4.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type4.TabIndex = 2317
        Me.Add_Type4.TabStop = False
        Me.Add_Type4.Tag = "4"
        '
        'Add_Type3
        '
        Me.Add_Type3.BackColor = System.Drawing.Color.Black
        Me.Add_Type3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type3.Location = New System.Drawing.Point(20, 140)
        Me.Add_Type3.Name = "Add_Type3"
        Me.Add_Type3.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type3.TabIndex = 2316
        Me.Add_Type3.TabStop = False
        Me.Add_Type3.Tag = "3"
        '
        'Add_Type2
        '
        Me.Add_Type2.BackColor = System.Drawing.Color.Black
        Me.Add_Type2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type2.Location = New System.Drawing.Point(20, 100)
        Me.Add_Type2.Name = "Add_Type2"
        Me.Add_Type2.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type2.TabIndex = 2316
        Me.Add_Type2.TabStop = False
        Me.Add_Type2.Tag = "2"
        '
        'Add_Type0
        '
        Me.Add_Type0.BackColor = System.Drawing.Color.Black
        Me.Add_Type0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type0.Location = New System.Drawing.Point(20, 20)
        Me.Add_Type0.Name = "Add_Type0"
        Me.Add_Type0.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type0.TabIndex = 2314
        Me.Add_Type0.TabStop = False
        Me.Add_Type0.Tag = "0"
        '
        'Add_Type1
        '
        Me.Add_Type1.BackColor = System.Drawing.Color.Black
        Me.Add_Type1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Type1.Location = New System.Drawing.Point(20, 60)
        Me.Add_Type1.Name = "Add_Type1"
        Me.Add_Type1.Size = New System.Drawing.Size(30, 30)
        Me.Add_Type1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Add_Type1.TabIndex = 2313
        Me.Add_Type1.TabStop = False
        Me.Add_Type1.Tag = "1"
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(68, 530)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(2, 20)
        Me.Label26.TabIndex = 2311
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(68, 0)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(2, 20)
        Me.Label27.TabIndex = 2310
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoEllipsis = True
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(0, 530)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(2, 20)
        Me.Label28.TabIndex = 2309
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(0, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(2, 20)
        Me.Label29.TabIndex = 2308
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(50, 548)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 2)
        Me.Label30.TabIndex = 2307
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(50, 0)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(20, 2)
        Me.Label31.TabIndex = 2306
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(0, 548)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(20, 2)
        Me.Label32.TabIndex = 2302
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoEllipsis = True
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(0, 0)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(20, 2)
        Me.Label33.TabIndex = 2301
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_MapValues
        '
        Me.Panel_MapValues.BackColor = System.Drawing.Color.Transparent
        Me.Panel_MapValues.Controls.Add(Me.TXT_Latitude)
        Me.Panel_MapValues.Controls.Add(Me.TXT_Lng)
        Me.Panel_MapValues.Controls.Add(Me.TXT_Alt)
        Me.Panel_MapValues.Controls.Add(Me.Val_Lat)
        Me.Panel_MapValues.Controls.Add(Me.Val_Lng)
        Me.Panel_MapValues.Controls.Add(Me.Value_Head)
        Me.Panel_MapValues.Controls.Add(Me.Value_Alt)
        Me.Panel_MapValues.Controls.Add(Me.TXT_Head)
        Me.Panel_MapValues.Controls.Add(Me.TXT_Rad)
        Me.Panel_MapValues.Controls.Add(Me.Value_Rad)
        Me.Panel_MapValues.Location = New System.Drawing.Point(1214, 605)
        Me.Panel_MapValues.Name = "Panel_MapValues"
        Me.Panel_MapValues.Size = New System.Drawing.Size(200, 90)
        Me.Panel_MapValues.TabIndex = 2169
        '
        'TXT_Latitude
        '
        Me.TXT_Latitude.AutoEllipsis = True
        Me.TXT_Latitude.BackColor = System.Drawing.Color.Transparent
        Me.TXT_Latitude.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Latitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Latitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Latitude.Location = New System.Drawing.Point(0, 0)
        Me.TXT_Latitude.Name = "TXT_Latitude"
        Me.TXT_Latitude.Size = New System.Drawing.Size(110, 17)
        Me.TXT_Latitude.TabIndex = 1542
        Me.TXT_Latitude.Text = "LATITUDE"
        Me.TXT_Latitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Lng
        '
        Me.TXT_Lng.AutoEllipsis = True
        Me.TXT_Lng.BackColor = System.Drawing.Color.Black
        Me.TXT_Lng.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Lng.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Lng.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Lng.Location = New System.Drawing.Point(0, 17)
        Me.TXT_Lng.Name = "TXT_Lng"
        Me.TXT_Lng.Size = New System.Drawing.Size(110, 14)
        Me.TXT_Lng.TabIndex = 1543
        Me.TXT_Lng.Text = "LONGITUDE"
        Me.TXT_Lng.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Alt
        '
        Me.TXT_Alt.AutoEllipsis = True
        Me.TXT_Alt.BackColor = System.Drawing.Color.Black
        Me.TXT_Alt.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Alt.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Alt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Alt.Location = New System.Drawing.Point(0, 34)
        Me.TXT_Alt.Name = "TXT_Alt"
        Me.TXT_Alt.Size = New System.Drawing.Size(110, 14)
        Me.TXT_Alt.TabIndex = 1544
        Me.TXT_Alt.Text = "ALTITUDE"
        Me.TXT_Alt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Val_Lat
        '
        Me.Val_Lat.AutoSize = True
        Me.Val_Lat.BackColor = System.Drawing.Color.Black
        Me.Val_Lat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Val_Lat.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Val_Lat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Val_Lat.Location = New System.Drawing.Point(116, 0)
        Me.Val_Lat.Name = "Val_Lat"
        Me.Val_Lat.Size = New System.Drawing.Size(0, 26)
        Me.Val_Lat.TabIndex = 1545
        Me.Val_Lat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Val_Lng
        '
        Me.Val_Lng.AutoSize = True
        Me.Val_Lng.BackColor = System.Drawing.Color.Black
        Me.Val_Lng.Cursor = System.Windows.Forms.Cursors.Default
        Me.Val_Lng.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Val_Lng.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Val_Lng.Location = New System.Drawing.Point(116, 17)
        Me.Val_Lng.Name = "Val_Lng"
        Me.Val_Lng.Size = New System.Drawing.Size(0, 26)
        Me.Val_Lng.TabIndex = 1546
        Me.Val_Lng.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Head
        '
        Me.Value_Head.AutoSize = True
        Me.Value_Head.BackColor = System.Drawing.Color.Black
        Me.Value_Head.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_Head.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Head.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Head.Location = New System.Drawing.Point(116, 51)
        Me.Value_Head.Name = "Value_Head"
        Me.Value_Head.Size = New System.Drawing.Size(0, 26)
        Me.Value_Head.TabIndex = 1556
        Me.Value_Head.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Alt
        '
        Me.Value_Alt.AutoSize = True
        Me.Value_Alt.BackColor = System.Drawing.Color.Black
        Me.Value_Alt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_Alt.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Alt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Alt.Location = New System.Drawing.Point(116, 34)
        Me.Value_Alt.Name = "Value_Alt"
        Me.Value_Alt.Size = New System.Drawing.Size(0, 26)
        Me.Value_Alt.TabIndex = 1547
        Me.Value_Alt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Head
        '
        Me.TXT_Head.AutoEllipsis = True
        Me.TXT_Head.BackColor = System.Drawing.Color.Black
        Me.TXT_Head.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Head.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Head.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Head.Location = New System.Drawing.Point(0, 51)
        Me.TXT_Head.Name = "TXT_Head"
        Me.TXT_Head.Size = New System.Drawing.Size(110, 14)
        Me.TXT_Head.TabIndex = 1555
        Me.TXT_Head.Text = "HEADING"
        Me.TXT_Head.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TXT_Rad
        '
        Me.TXT_Rad.AutoEllipsis = True
        Me.TXT_Rad.BackColor = System.Drawing.Color.Black
        Me.TXT_Rad.Cursor = System.Windows.Forms.Cursors.Default
        Me.TXT_Rad.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Rad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Rad.Location = New System.Drawing.Point(0, 68)
        Me.TXT_Rad.Name = "TXT_Rad"
        Me.TXT_Rad.Size = New System.Drawing.Size(110, 14)
        Me.TXT_Rad.TabIndex = 1548
        Me.TXT_Rad.Text = "RADIUS"
        Me.TXT_Rad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Rad
        '
        Me.Value_Rad.AutoSize = True
        Me.Value_Rad.BackColor = System.Drawing.Color.Black
        Me.Value_Rad.Cursor = System.Windows.Forms.Cursors.Default
        Me.Value_Rad.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Rad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_Rad.Location = New System.Drawing.Point(116, 68)
        Me.Value_Rad.Name = "Value_Rad"
        Me.Value_Rad.Size = New System.Drawing.Size(0, 26)
        Me.Value_Rad.TabIndex = 1549
        Me.Value_Rad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_MapTools
        '
        Me.Panel_MapTools.Controls.Add(Me.BTN_LocNames)
        Me.Panel_MapTools.Controls.Add(Me.BTN_Legend)
        Me.Panel_MapTools.Controls.Add(Me.BTN_FilterLocations)
        Me.Panel_MapTools.Controls.Add(Me.BTN_AddLocation)
        Me.Panel_MapTools.Location = New System.Drawing.Point(1370, 30)
        Me.Panel_MapTools.Name = "Panel_MapTools"
        Me.Panel_MapTools.Size = New System.Drawing.Size(40, 197)
        Me.Panel_MapTools.TabIndex = 2168
        '
        'BTN_LocNames
        '
        Me.BTN_LocNames.BackColor = System.Drawing.Color.Black
        Me.BTN_LocNames.Location = New System.Drawing.Point(0, 150)
        Me.BTN_LocNames.Name = "BTN_LocNames"
        Me.BTN_LocNames.Size = New System.Drawing.Size(40, 40)
        Me.BTN_LocNames.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_LocNames.TabIndex = 1560
        Me.BTN_LocNames.TabStop = False
        '
        'BTN_Legend
        '
        Me.BTN_Legend.BackColor = System.Drawing.Color.Black
        Me.BTN_Legend.Image = CType(resources.GetObject("BTN_Legend.Image"), System.Drawing.Image)
        Me.BTN_Legend.Location = New System.Drawing.Point(0, 100)
        Me.BTN_Legend.Name = "BTN_Legend"
        Me.BTN_Legend.Size = New System.Drawing.Size(40, 40)
        Me.BTN_Legend.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Legend.TabIndex = 1559
        Me.BTN_Legend.TabStop = False
        '
        'BTN_FilterLocations
        '
        Me.BTN_FilterLocations.BackColor = System.Drawing.Color.Black
        Me.BTN_FilterLocations.Image = My.Resources.Resources.Filter_off
        Me.BTN_FilterLocations.Location = New System.Drawing.Point(0, 0)
        Me.BTN_FilterLocations.Name = "BTN_FilterLocations"
        Me.BTN_FilterLocations.Size = New System.Drawing.Size(40, 40)
        Me.BTN_FilterLocations.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_FilterLocations.TabIndex = 1554
        Me.BTN_FilterLocations.TabStop = False
        '
        'BTN_AddLocation
        '
        Me.BTN_AddLocation.BackColor = System.Drawing.Color.Black
        Me.BTN_AddLocation.Image = CType(resources.GetObject("BTN_AddLocation.Image"), System.Drawing.Image)
        Me.BTN_AddLocation.Location = New System.Drawing.Point(0, 50)
        Me.BTN_AddLocation.Name = "BTN_AddLocation"
        Me.BTN_AddLocation.Size = New System.Drawing.Size(40, 40)
        Me.BTN_AddLocation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_AddLocation.TabIndex = 1558
        Me.BTN_AddLocation.TabStop = False
        '
        'Panel_LocationInfo
        '
        Me.Panel_LocationInfo.BackColor = System.Drawing.Color.Transparent
        Me.Panel_LocationInfo.Controls.Add(Me.Loc_Notes)
        Me.Panel_LocationInfo.Controls.Add(Me.BTN_Delete)
        Me.Panel_LocationInfo.Controls.Add(Me.BTN_Notes)
        Me.Panel_LocationInfo.Controls.Add(Me.BTN_Bookmark)
        Me.Panel_LocationInfo.Controls.Add(Me.BTN_Destination)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_Value_Visits)
        Me.Panel_LocationInfo.Controls.Add(Me.BTN_Close)
        Me.Panel_LocationInfo.Controls.Add(Me.Label11)
        Me.Panel_LocationInfo.Controls.Add(Me.Label10)
        Me.Panel_LocationInfo.Controls.Add(Me.Label9)
        Me.Panel_LocationInfo.Controls.Add(Me.Label8)
        Me.Panel_LocationInfo.Controls.Add(Me.Label6)
        Me.Panel_LocationInfo.Controls.Add(Me.Label5)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_TXT_Distance)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_Value_Distance)
        Me.Panel_LocationInfo.Controls.Add(Me.Label7)
        Me.Panel_LocationInfo.Controls.Add(Me.Line_Bottom)
        Me.Panel_LocationInfo.Controls.Add(Me.Label2)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_TXT_Visits)
        Me.Panel_LocationInfo.Controls.Add(Me.Label177)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_TXT_LocName)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_TXT_Latitude)
        Me.Panel_LocationInfo.Controls.Add(Me.Label59)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_Value_Latitude)
        Me.Panel_LocationInfo.Controls.Add(Me.Label69)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_TXT_LocType)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_TXT_Longitude)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_Value_Longitude)
        Me.Panel_LocationInfo.Controls.Add(Me.Label89)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_TXT_DateCreated)
        Me.Panel_LocationInfo.Controls.Add(Me.INFOB_Value_DateCreated)
        Me.Panel_LocationInfo.Controls.Add(Me.Label101)
        Me.Panel_LocationInfo.Controls.Add(Me.Border_LocInfo)
        Me.Panel_LocationInfo.Location = New System.Drawing.Point(529, 10)
        Me.Panel_LocationInfo.Name = "Panel_LocationInfo"
        Me.Panel_LocationInfo.Size = New System.Drawing.Size(376, 240)
        Me.Panel_LocationInfo.TabIndex = 2167
        Me.Panel_LocationInfo.Visible = False
        '
        'Loc_Notes
        '
        Me.Loc_Notes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Loc_Notes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Loc_Notes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Loc_Notes.ForeColor = System.Drawing.Color.White
        Me.Loc_Notes.Location = New System.Drawing.Point(20, 70)
        Me.Loc_Notes.Multiline = True
        Me.Loc_Notes.Name = "Loc_Notes"
        Me.Loc_Notes.Size = New System.Drawing.Size(336, 125)
        Me.Loc_Notes.TabIndex = 2317
        Me.Loc_Notes.Text = "abc"
        Me.Loc_Notes.Visible = False
        '
        'BTN_Delete
        '
        Me.BTN_Delete.BackColor = System.Drawing.Color.Black
        Me.BTN_Delete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Delete.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Delete.Image = CType(resources.GetObject("BTN_Delete.Image"), System.Drawing.Image)
        Me.BTN_Delete.Location = New System.Drawing.Point(273, 202)
        Me.BTN_Delete.Name = "BTN_Delete"
        Me.BTN_Delete.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Delete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Delete.TabIndex = 2316
        Me.BTN_Delete.TabStop = False
        Me.BTN_Delete.Visible = False
        '
        'BTN_Notes
        '
        Me.BTN_Notes.BackColor = System.Drawing.Color.Black
        Me.BTN_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Notes.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Notes.Image = My.Resources.Resources.Notes_off
        Me.BTN_Notes.Location = New System.Drawing.Point(223, 202)
        Me.BTN_Notes.Name = "BTN_Notes"
        Me.BTN_Notes.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Notes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Notes.TabIndex = 2316
        Me.BTN_Notes.TabStop = False
        Me.BTN_Notes.Visible = False
        '
        'BTN_Bookmark
        '
        Me.BTN_Bookmark.BackColor = System.Drawing.Color.Black
        Me.BTN_Bookmark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Bookmark.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Bookmark.Image = My.Resources.Resources.SetBookmark
        Me.BTN_Bookmark.Location = New System.Drawing.Point(123, 202)
        Me.BTN_Bookmark.Name = "BTN_Bookmark"
        Me.BTN_Bookmark.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Bookmark.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Bookmark.TabIndex = 2315
        Me.BTN_Bookmark.TabStop = False
        Me.BTN_Bookmark.Visible = False
        '
        'BTN_Destination
        '
        Me.BTN_Destination.BackColor = System.Drawing.Color.Black
        Me.BTN_Destination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Destination.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Destination.Image = My.Resources.Resources.Routeoff
        Me.BTN_Destination.Location = New System.Drawing.Point(73, 202)
        Me.BTN_Destination.Name = "BTN_Destination"
        Me.BTN_Destination.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Destination.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Destination.TabIndex = 2314
        Me.BTN_Destination.TabStop = False
        Me.BTN_Destination.Visible = False
        '
        'INFOB_Value_Visits
        '
        Me.INFOB_Value_Visits.AutoEllipsis = True
        Me.INFOB_Value_Visits.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_Visits.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_Visits.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_Visits.Location = New System.Drawing.Point(177, 179)
        Me.INFOB_Value_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_Visits.Name = "INFOB_Value_Visits"
        Me.INFOB_Value_Visits.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_Visits.TabIndex = 2312
        Me.INFOB_Value_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_Close
        '
        Me.BTN_Close.BackColor = System.Drawing.Color.Black
        Me.BTN_Close.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Close.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Close.Image = My.Resources.Resources.close
        Me.BTN_Close.Location = New System.Drawing.Point(173, 202)
        Me.BTN_Close.Name = "BTN_Close"
        Me.BTN_Close.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Close.TabIndex = 2313
        Me.BTN_Close.TabStop = False
        Me.BTN_Close.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(374, 195)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(2, 20)
        Me.Label11.TabIndex = 2311
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(374, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 20)
        Me.Label10.TabIndex = 2310
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(0, 195)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 20)
        Me.Label9.TabIndex = 2309
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(2, 20)
        Me.Label8.TabIndex = 2308
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(356, 215)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 2)
        Me.Label6.TabIndex = 2307
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(356, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 2)
        Me.Label5.TabIndex = 2306
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_Distance
        '
        Me.INFOB_TXT_Distance.AutoEllipsis = True
        Me.INFOB_TXT_Distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_Distance.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_Distance.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_Distance.Location = New System.Drawing.Point(20, 152)
        Me.INFOB_TXT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_Distance.Name = "INFOB_TXT_Distance"
        Me.INFOB_TXT_Distance.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_Distance.TabIndex = 2303
        Me.INFOB_TXT_Distance.Text = "DISTANCE"
        Me.INFOB_TXT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_Distance
        '
        Me.INFOB_Value_Distance.AutoEllipsis = True
        Me.INFOB_Value_Distance.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_Distance.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_Distance.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_Distance.Location = New System.Drawing.Point(177, 152)
        Me.INFOB_Value_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_Distance.Name = "INFOB_Value_Distance"
        Me.INFOB_Value_Distance.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_Distance.TabIndex = 2304
        Me.INFOB_Value_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(21, 168)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(336, 1)
        Me.Label7.TabIndex = 2305
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line_Bottom
        '
        Me.Line_Bottom.AutoEllipsis = True
        Me.Line_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Line_Bottom.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line_Bottom.ForeColor = System.Drawing.Color.Black
        Me.Line_Bottom.Location = New System.Drawing.Point(0, 215)
        Me.Line_Bottom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line_Bottom.Name = "Line_Bottom"
        Me.Line_Bottom.Size = New System.Drawing.Size(20, 2)
        Me.Line_Bottom.TabIndex = 2302
        Me.Line_Bottom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 2)
        Me.Label2.TabIndex = 2301
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_Visits
        '
        Me.INFOB_TXT_Visits.AutoEllipsis = True
        Me.INFOB_TXT_Visits.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_Visits.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_Visits.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_Visits.Location = New System.Drawing.Point(20, 179)
        Me.INFOB_TXT_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_Visits.Name = "INFOB_TXT_Visits"
        Me.INFOB_TXT_Visits.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_Visits.TabIndex = 2297
        Me.INFOB_TXT_Visits.Text = "VISITS"
        Me.INFOB_TXT_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label177
        '
        Me.Label177.AutoEllipsis = True
        Me.Label177.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label177.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.Location = New System.Drawing.Point(21, 195)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(336, 1)
        Me.Label177.TabIndex = 2299
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_LocName
        '
        Me.INFOB_TXT_LocName.AutoEllipsis = True
        Me.INFOB_TXT_LocName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.INFOB_TXT_LocName.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_LocName.ForeColor = System.Drawing.Color.White
        Me.INFOB_TXT_LocName.Location = New System.Drawing.Point(20, 21)
        Me.INFOB_TXT_LocName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_LocName.Name = "INFOB_TXT_LocName"
        Me.INFOB_TXT_LocName.Size = New System.Drawing.Size(336, 20)
        Me.INFOB_TXT_LocName.TabIndex = 2167
        Me.INFOB_TXT_LocName.Text = "LOCATION NAME"
        Me.INFOB_TXT_LocName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_Latitude
        '
        Me.INFOB_TXT_Latitude.AutoEllipsis = True
        Me.INFOB_TXT_Latitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_Latitude.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_Latitude.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_Latitude.Location = New System.Drawing.Point(20, 71)
        Me.INFOB_TXT_Latitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_Latitude.Name = "INFOB_TXT_Latitude"
        Me.INFOB_TXT_Latitude.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_Latitude.TabIndex = 2224
        Me.INFOB_TXT_Latitude.Text = "LATITUDE"
        Me.INFOB_TXT_Latitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label59.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(20, 44)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(336, 2)
        Me.Label59.TabIndex = 2166
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_Value_Latitude
        '
        Me.INFOB_Value_Latitude.AutoEllipsis = True
        Me.INFOB_Value_Latitude.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_Latitude.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_Latitude.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_Latitude.Location = New System.Drawing.Point(177, 71)
        Me.INFOB_Value_Latitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_Latitude.Name = "INFOB_Value_Latitude"
        Me.INFOB_Value_Latitude.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_Latitude.TabIndex = 2225
        Me.INFOB_Value_Latitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label69
        '
        Me.Label69.AutoEllipsis = True
        Me.Label69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label69.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(20, 87)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(336, 1)
        Me.Label69.TabIndex = 2226
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_LocType
        '
        Me.INFOB_TXT_LocType.AutoEllipsis = True
        Me.INFOB_TXT_LocType.BackColor = System.Drawing.Color.Black
        Me.INFOB_TXT_LocType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_LocType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_LocType.Location = New System.Drawing.Point(20, 46)
        Me.INFOB_TXT_LocType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_LocType.Name = "INFOB_TXT_LocType"
        Me.INFOB_TXT_LocType.Size = New System.Drawing.Size(336, 20)
        Me.INFOB_TXT_LocType.TabIndex = 2227
        Me.INFOB_TXT_LocType.Text = "LOCATION TYPE"
        Me.INFOB_TXT_LocType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_Longitude
        '
        Me.INFOB_TXT_Longitude.AutoEllipsis = True
        Me.INFOB_TXT_Longitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_Longitude.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_Longitude.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_Longitude.Location = New System.Drawing.Point(20, 98)
        Me.INFOB_TXT_Longitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_Longitude.Name = "INFOB_TXT_Longitude"
        Me.INFOB_TXT_Longitude.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_Longitude.TabIndex = 2228
        Me.INFOB_TXT_Longitude.Text = "LONGITUDE"
        Me.INFOB_TXT_Longitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_Longitude
        '
        Me.INFOB_Value_Longitude.AutoEllipsis = True
        Me.INFOB_Value_Longitude.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_Longitude.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_Longitude.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_Longitude.Location = New System.Drawing.Point(177, 98)
        Me.INFOB_Value_Longitude.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_Longitude.Name = "INFOB_Value_Longitude"
        Me.INFOB_Value_Longitude.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_Longitude.TabIndex = 2229
        Me.INFOB_Value_Longitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.AutoEllipsis = True
        Me.Label89.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label89.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(20, 114)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(336, 1)
        Me.Label89.TabIndex = 2230
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'INFOB_TXT_DateCreated
        '
        Me.INFOB_TXT_DateCreated.AutoEllipsis = True
        Me.INFOB_TXT_DateCreated.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.INFOB_TXT_DateCreated.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_TXT_DateCreated.ForeColor = System.Drawing.Color.Black
        Me.INFOB_TXT_DateCreated.Location = New System.Drawing.Point(20, 125)
        Me.INFOB_TXT_DateCreated.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_TXT_DateCreated.Name = "INFOB_TXT_DateCreated"
        Me.INFOB_TXT_DateCreated.Size = New System.Drawing.Size(157, 16)
        Me.INFOB_TXT_DateCreated.TabIndex = 2231
        Me.INFOB_TXT_DateCreated.Text = "DATE CREATED"
        Me.INFOB_TXT_DateCreated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'INFOB_Value_DateCreated
        '
        Me.INFOB_Value_DateCreated.AutoEllipsis = True
        Me.INFOB_Value_DateCreated.BackColor = System.Drawing.Color.Black
        Me.INFOB_Value_DateCreated.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INFOB_Value_DateCreated.ForeColor = System.Drawing.Color.White
        Me.INFOB_Value_DateCreated.Location = New System.Drawing.Point(177, 125)
        Me.INFOB_Value_DateCreated.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.INFOB_Value_DateCreated.Name = "INFOB_Value_DateCreated"
        Me.INFOB_Value_DateCreated.Size = New System.Drawing.Size(179, 16)
        Me.INFOB_Value_DateCreated.TabIndex = 2232
        Me.INFOB_Value_DateCreated.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label101
        '
        Me.Label101.AutoEllipsis = True
        Me.Label101.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label101.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(21, 141)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(336, 1)
        Me.Label101.TabIndex = 2233
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Border_LocInfo
        '
        Me.Border_LocInfo.BackColor = System.Drawing.Color.Black
        Me.Border_LocInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Border_LocInfo.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Border_LocInfo.ForeColor = System.Drawing.Color.Black
        Me.Border_LocInfo.Location = New System.Drawing.Point(18, 18)
        Me.Border_LocInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Border_LocInfo.Name = "Border_LocInfo"
        Me.Border_LocInfo.Size = New System.Drawing.Size(340, 179)
        Me.Border_LocInfo.TabIndex = 2165
        Me.Border_LocInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Zoom
        '
        Me.Panel_Zoom.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Zoom.Controls.Add(Me.BTN_ZoomIn)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level9)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level8)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level7)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level1)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level6)
        Me.Panel_Zoom.Controls.Add(Me.BTN_ZoomOut)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level5)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level2)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level4)
        Me.Panel_Zoom.Controls.Add(Me.Zoom_Level3)
        Me.Panel_Zoom.Location = New System.Drawing.Point(30, 218)
        Me.Panel_Zoom.Name = "Panel_Zoom"
        Me.Panel_Zoom.Size = New System.Drawing.Size(30, 285)
        Me.Panel_Zoom.TabIndex = 1572
        '
        'BTN_ZoomIn
        '
        Me.BTN_ZoomIn.BackColor = System.Drawing.Color.Black
        Me.BTN_ZoomIn.Image = CType(resources.GetObject("BTN_ZoomIn.Image"), System.Drawing.Image)
        Me.BTN_ZoomIn.Location = New System.Drawing.Point(0, 260)
        Me.BTN_ZoomIn.Name = "BTN_ZoomIn"
        Me.BTN_ZoomIn.Size = New System.Drawing.Size(25, 25)
        Me.BTN_ZoomIn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ZoomIn.TabIndex = 1571
        Me.BTN_ZoomIn.TabStop = False
        '
        'Zoom_Level9
        '
        Me.Zoom_Level9.BackColor = System.Drawing.Color.Black
        Me.Zoom_Level9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level9.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level9.Location = New System.Drawing.Point(0, 230)
        Me.Zoom_Level9.Name = "Zoom_Level9"
        Me.Zoom_Level9.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level9.TabIndex = 1570
        Me.Zoom_Level9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zoom_Level8
        '
        Me.Zoom_Level8.BackColor = System.Drawing.Color.Black
        Me.Zoom_Level8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level8.Location = New System.Drawing.Point(0, 205)
        Me.Zoom_Level8.Name = "Zoom_Level8"
        Me.Zoom_Level8.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level8.TabIndex = 1569
        Me.Zoom_Level8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zoom_Level7
        '
        Me.Zoom_Level7.BackColor = System.Drawing.Color.Black
        Me.Zoom_Level7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level7.Location = New System.Drawing.Point(0, 180)
        Me.Zoom_Level7.Name = "Zoom_Level7"
        Me.Zoom_Level7.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level7.TabIndex = 1568
        Me.Zoom_Level7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zoom_Level1
        '
        Me.Zoom_Level1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Zoom_Level1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level1.Location = New System.Drawing.Point(0, 30)
        Me.Zoom_Level1.Name = "Zoom_Level1"
        Me.Zoom_Level1.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level1.TabIndex = 1561
        Me.Zoom_Level1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zoom_Level6
        '
        Me.Zoom_Level6.BackColor = System.Drawing.Color.Black
        Me.Zoom_Level6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level6.Location = New System.Drawing.Point(0, 155)
        Me.Zoom_Level6.Name = "Zoom_Level6"
        Me.Zoom_Level6.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level6.TabIndex = 1567
        Me.Zoom_Level6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_ZoomOut
        '
        Me.BTN_ZoomOut.BackColor = System.Drawing.Color.Black
        Me.BTN_ZoomOut.Image = CType(resources.GetObject("BTN_ZoomOut.Image"), System.Drawing.Image)
        Me.BTN_ZoomOut.Location = New System.Drawing.Point(0, 0)
        Me.BTN_ZoomOut.Name = "BTN_ZoomOut"
        Me.BTN_ZoomOut.Size = New System.Drawing.Size(25, 25)
        Me.BTN_ZoomOut.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ZoomOut.TabIndex = 1562
        Me.BTN_ZoomOut.TabStop = False
        '
        'Zoom_Level5
        '
        Me.Zoom_Level5.BackColor = System.Drawing.Color.Black
        Me.Zoom_Level5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level5.Location = New System.Drawing.Point(0, 130)
        Me.Zoom_Level5.Name = "Zoom_Level5"
        Me.Zoom_Level5.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level5.TabIndex = 1566
        Me.Zoom_Level5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zoom_Level2
        '
        Me.Zoom_Level2.BackColor = System.Drawing.Color.Black
        Me.Zoom_Level2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level2.Location = New System.Drawing.Point(0, 55)
        Me.Zoom_Level2.Name = "Zoom_Level2"
        Me.Zoom_Level2.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level2.TabIndex = 1563
        Me.Zoom_Level2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zoom_Level4
        '
        Me.Zoom_Level4.BackColor = System.Drawing.Color.Black
        Me.Zoom_Level4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level4.Location = New System.Drawing.Point(0, 105)
        Me.Zoom_Level4.Name = "Zoom_Level4"
        Me.Zoom_Level4.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level4.TabIndex = 1565
        Me.Zoom_Level4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zoom_Level3
        '
        Me.Zoom_Level3.BackColor = System.Drawing.Color.Black
        Me.Zoom_Level3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zoom_Level3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zoom_Level3.Location = New System.Drawing.Point(0, 80)
        Me.Zoom_Level3.Name = "Zoom_Level3"
        Me.Zoom_Level3.Size = New System.Drawing.Size(25, 25)
        Me.Zoom_Level3.TabIndex = 1564
        Me.Zoom_Level3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ZoomLevel
        '
        Me.Value_ZoomLevel.BackColor = System.Drawing.Color.Black
        Me.Value_ZoomLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ZoomLevel.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ZoomLevel.Location = New System.Drawing.Point(60, 270)
        Me.Value_ZoomLevel.Name = "Value_ZoomLevel"
        Me.Value_ZoomLevel.Size = New System.Drawing.Size(86, 25)
        Me.Value_ZoomLevel.TabIndex = 1552
        Me.Value_ZoomLevel.Text = "100Mx"
        Me.Value_ZoomLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Map
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(15.0!, 29.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1445, 745)
        Me.Controls.Add(Me.Value_ZoomLevel)
        Me.Controls.Add(Me.Panel_MapDisplay)
        Me.Controls.Add(Me.Border_Top)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.Border_Left)
        Me.Controls.Add(Me.Border_Bottom)
        Me.Controls.Add(Me.Border_Right)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Map"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1445; 745"
        Me.Text = "Panel_PlanetaryMap"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Silver
        Me.Panel_LocData.ResumeLayout(False)
        Me.Panel_LocData.PerformLayout()
        Me.Panel_Confirm.ResumeLayout(False)
        Me.Panel_MapDisplay.ResumeLayout(False)
        Me.Panel_RangeMeter.ResumeLayout(False)
        CType(Me.PIC_RangeMarker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_MouseIcons.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Filter.ResumeLayout(False)
        CType(Me.PICFilter_LocType12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_Settlement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_Port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICFilter_LocType1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Add.ResumeLayout(False)
        CType(Me.Add_Type12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Add_Type1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_MapValues.ResumeLayout(False)
        Me.Panel_MapValues.PerformLayout()
        Me.Panel_MapTools.ResumeLayout(False)
        CType(Me.BTN_LocNames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Legend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_FilterLocations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_AddLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_LocationInfo.ResumeLayout(False)
        Me.Panel_LocationInfo.PerformLayout()
        CType(Me.BTN_Delete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Notes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Bookmark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Destination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Close, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Zoom.ResumeLayout(False)
        CType(Me.BTN_ZoomIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ZoomOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
