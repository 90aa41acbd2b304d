<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_MainUI_top
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB_Buttons = New System.Windows.Forms.ListBox()
        Me.COM_Edit11_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit10_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit9_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit8_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit7_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit5_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit4_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit3_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit2_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit1_WD3 = New System.Windows.Forms.Label()
        Me.TXT_Connect_TimeOut = New System.Windows.Forms.Label()
        Me.TXT_ConnectInfo = New System.Windows.Forms.Label()
        Me.BTN_Planner = New System.Windows.Forms.Label()
        Me.BTN_Finder = New System.Windows.Forms.Label()
        Me.TXT_Standby = New System.Windows.Forms.Label()
        Me.BTN_DB_Option2 = New System.Windows.Forms.Label()
        Me.BTN_DB_Option1 = New System.Windows.Forms.Label()
        Me.BTN_DB_Locations = New System.Windows.Forms.Label()
        Me.BTN_DB_Wares = New System.Windows.Forms.Label()
        Me.BTN_DB_Stations = New System.Windows.Forms.Label()
        Me.BTN_Options = New System.Windows.Forms.Label()
        Me.BTN_Panel = New System.Windows.Forms.Label()
        Me.BTN_Quit = New System.Windows.Forms.Label()
        Me.TXT_MenuInfo = New System.Windows.Forms.Label()
        Me.BTN_ShipDestination_Mode = New System.Windows.Forms.Label()
        Me.BTN_Locked = New System.Windows.Forms.Label()
        Me.DISP_POS_State = New System.Windows.Forms.Label()
        Me.TXT_Time = New System.Windows.Forms.Label()
        Me.Menu_POS_BotLine = New System.Windows.Forms.Label()
        Me.Menu_POS_TopLine = New System.Windows.Forms.Label()
        Me.POS_TopLine = New System.Windows.Forms.Label()
        Me.POS_BottomLine = New System.Windows.Forms.Label()
        Me.DES_TopLine = New System.Windows.Forms.Label()
        Me.DES_BottomLine = New System.Windows.Forms.Label()
        Me.Menu_Database_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Database_TopLine = New System.Windows.Forms.Label()
        Me.Menu_Control_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Control_Topline = New System.Windows.Forms.Label()
        Me.Menu_Routes_BotLine = New System.Windows.Forms.Label()
        Me.Menu_Routes_TopLine = New System.Windows.Forms.Label()
        Me.COM_Edit6_WD3 = New System.Windows.Forms.Label()
        Me.COM_Edit12_WD3 = New System.Windows.Forms.Label()
        Me.TXT_MissionCount = New System.Windows.Forms.Label()
        Me.TopLeftLine = New System.Windows.Forms.Label()
        Me.BotLeftLine = New System.Windows.Forms.Label()
        Me.BotMidLine = New System.Windows.Forms.Label()
        Me.TopMidLine = New System.Windows.Forms.Label()
        Me.BotRightLine = New System.Windows.Forms.Label()
        Me.TopRightLine = New System.Windows.Forms.Label()
        Me.TXT_Date = New System.Windows.Forms.Label()
        Me.TXT_ShoppingCount = New System.Windows.Forms.Label()
        Me.POS_Warning = New System.Windows.Forms.Label()
        Me.POS_Note = New System.Windows.Forms.Label()
        Me.DES_Note = New System.Windows.Forms.Label()
        Me.PIC_Fuel = New System.Windows.Forms.PictureBox()
        Me.DES_GIF = New System.Windows.Forms.PictureBox()
        Me.POS_GIF = New System.Windows.Forms.PictureBox()
        Me.Panel_DestinationDisplay = New System.Windows.Forms.PictureBox()
        Me.Panel_PositionDisplay = New System.Windows.Forms.PictureBox()
        Me.HUD_Large = New System.Windows.Forms.PictureBox()
        Me.HUD_Medium = New System.Windows.Forms.PictureBox()
        Me.HUD_Small = New System.Windows.Forms.PictureBox()
        Me.BTN_Command6 = New System.Windows.Forms.PictureBox()
        Me.Blender3 = New System.Windows.Forms.PictureBox()
        Me.Blender2 = New System.Windows.Forms.PictureBox()
        Me.Blender1 = New System.Windows.Forms.PictureBox()
        Me.BTN_Connect = New System.Windows.Forms.PictureBox()
        Me.BTN_Trade = New System.Windows.Forms.PictureBox()
        Me.BTN_Command5 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command3 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command4 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command2 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command1 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command10 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command9 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command11 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command7 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command8 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command12 = New System.Windows.Forms.PictureBox()
        Me.TXT_Fuel = New System.Windows.Forms.Label()
        Me.POS_ClipSystem = New System.Windows.Forms.PictureBox()
        Me.POS_ClipStation = New System.Windows.Forms.PictureBox()
        Me.DES_ClipStation = New System.Windows.Forms.PictureBox()
        Me.DES_ClipSystem = New System.Windows.Forms.PictureBox()
        CType(Me.PIC_Fuel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DES_GIF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POS_GIF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel_DestinationDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel_PositionDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Large, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Medium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HUD_Small, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Blender1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Connect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Trade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POS_ClipSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.POS_ClipStation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DES_ClipStation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DES_ClipSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB_Buttons
        '
        Me.LB_Buttons.BackColor = System.Drawing.Color.Black
        Me.LB_Buttons.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Buttons.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LB_Buttons.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_Buttons.FormattingEnabled = True
        Me.LB_Buttons.ItemHeight = 25
        Me.LB_Buttons.Location = New System.Drawing.Point(1764, 158)
        Me.LB_Buttons.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LB_Buttons.Name = "LB_Buttons"
        Me.LB_Buttons.Size = New System.Drawing.Size(215, 52)
        Me.LB_Buttons.TabIndex = 1841
        '
        'COM_Edit11_WD3
        '
        Me.COM_Edit11_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit11_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit11_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit11_WD3.Location = New System.Drawing.Point(2678, 31)
        Me.COM_Edit11_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit11_WD3.Name = "COM_Edit11_WD3"
        Me.COM_Edit11_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit11_WD3.TabIndex = 1840
        Me.COM_Edit11_WD3.Text = "q"
        Me.COM_Edit11_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit10_WD3
        '
        Me.COM_Edit10_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit10_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit10_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit10_WD3.Location = New System.Drawing.Point(2582, 31)
        Me.COM_Edit10_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit10_WD3.Name = "COM_Edit10_WD3"
        Me.COM_Edit10_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit10_WD3.TabIndex = 1839
        Me.COM_Edit10_WD3.Text = "q"
        Me.COM_Edit10_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit9_WD3
        '
        Me.COM_Edit9_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit9_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit9_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit9_WD3.Location = New System.Drawing.Point(2487, 31)
        Me.COM_Edit9_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit9_WD3.Name = "COM_Edit9_WD3"
        Me.COM_Edit9_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit9_WD3.TabIndex = 1838
        Me.COM_Edit9_WD3.Text = "q"
        Me.COM_Edit9_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit8_WD3
        '
        Me.COM_Edit8_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit8_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit8_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit8_WD3.Location = New System.Drawing.Point(2392, 31)
        Me.COM_Edit8_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit8_WD3.Name = "COM_Edit8_WD3"
        Me.COM_Edit8_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit8_WD3.TabIndex = 1837
        Me.COM_Edit8_WD3.Text = "q"
        Me.COM_Edit8_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit7_WD3
        '
        Me.COM_Edit7_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit7_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit7_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit7_WD3.Location = New System.Drawing.Point(2296, 31)
        Me.COM_Edit7_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit7_WD3.Name = "COM_Edit7_WD3"
        Me.COM_Edit7_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit7_WD3.TabIndex = 1836
        Me.COM_Edit7_WD3.Text = "q"
        Me.COM_Edit7_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit5_WD3
        '
        Me.COM_Edit5_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit5_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit5_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit5_WD3.Location = New System.Drawing.Point(514, 31)
        Me.COM_Edit5_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit5_WD3.Name = "COM_Edit5_WD3"
        Me.COM_Edit5_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit5_WD3.TabIndex = 1835
        Me.COM_Edit5_WD3.Text = "q"
        Me.COM_Edit5_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit4_WD3
        '
        Me.COM_Edit4_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit4_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit4_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit4_WD3.Location = New System.Drawing.Point(418, 31)
        Me.COM_Edit4_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit4_WD3.Name = "COM_Edit4_WD3"
        Me.COM_Edit4_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit4_WD3.TabIndex = 1834
        Me.COM_Edit4_WD3.Text = "q"
        Me.COM_Edit4_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit3_WD3
        '
        Me.COM_Edit3_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit3_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit3_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit3_WD3.Location = New System.Drawing.Point(324, 31)
        Me.COM_Edit3_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit3_WD3.Name = "COM_Edit3_WD3"
        Me.COM_Edit3_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit3_WD3.TabIndex = 1833
        Me.COM_Edit3_WD3.Text = "q"
        Me.COM_Edit3_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit2_WD3
        '
        Me.COM_Edit2_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit2_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit2_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit2_WD3.Location = New System.Drawing.Point(230, 31)
        Me.COM_Edit2_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit2_WD3.Name = "COM_Edit2_WD3"
        Me.COM_Edit2_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit2_WD3.TabIndex = 1832
        Me.COM_Edit2_WD3.Text = "q"
        Me.COM_Edit2_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit1_WD3
        '
        Me.COM_Edit1_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit1_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit1_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit1_WD3.Location = New System.Drawing.Point(134, 31)
        Me.COM_Edit1_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit1_WD3.Name = "COM_Edit1_WD3"
        Me.COM_Edit1_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit1_WD3.TabIndex = 1831
        Me.COM_Edit1_WD3.Text = "q"
        Me.COM_Edit1_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Connect_TimeOut
        '
        Me.TXT_Connect_TimeOut.AutoEllipsis = True
        Me.TXT_Connect_TimeOut.BackColor = System.Drawing.Color.Black
        Me.TXT_Connect_TimeOut.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Connect_TimeOut.ForeColor = System.Drawing.Color.White
        Me.TXT_Connect_TimeOut.Location = New System.Drawing.Point(1586, 191)
        Me.TXT_Connect_TimeOut.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Connect_TimeOut.Name = "TXT_Connect_TimeOut"
        Me.TXT_Connect_TimeOut.Size = New System.Drawing.Size(75, 55)
        Me.TXT_Connect_TimeOut.TabIndex = 1830
        Me.TXT_Connect_TimeOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Connect_TimeOut.Visible = False
        '
        'TXT_ConnectInfo
        '
        Me.TXT_ConnectInfo.AutoEllipsis = True
        Me.TXT_ConnectInfo.BackColor = System.Drawing.Color.Black
        Me.TXT_ConnectInfo.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ConnectInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ConnectInfo.Location = New System.Drawing.Point(1342, 89)
        Me.TXT_ConnectInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ConnectInfo.Name = "TXT_ConnectInfo"
        Me.TXT_ConnectInfo.Size = New System.Drawing.Size(189, 28)
        Me.TXT_ConnectInfo.TabIndex = 1829
        Me.TXT_ConnectInfo.Text = "CARTOGRAPHY"
        Me.TXT_ConnectInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_ConnectInfo.Visible = False
        '
        'BTN_Planner
        '
        Me.BTN_Planner.AutoEllipsis = True
        Me.BTN_Planner.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Planner.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Planner.ForeColor = System.Drawing.Color.White
        Me.BTN_Planner.Location = New System.Drawing.Point(2637, 229)
        Me.BTN_Planner.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Planner.Name = "BTN_Planner"
        Me.BTN_Planner.Size = New System.Drawing.Size(210, 34)
        Me.BTN_Planner.TabIndex = 1826
        Me.BTN_Planner.Text = "PLANNER"
        Me.BTN_Planner.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Finder
        '
        Me.BTN_Finder.AutoEllipsis = True
        Me.BTN_Finder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Finder.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Finder.ForeColor = System.Drawing.Color.White
        Me.BTN_Finder.Location = New System.Drawing.Point(2637, 171)
        Me.BTN_Finder.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Finder.Name = "BTN_Finder"
        Me.BTN_Finder.Size = New System.Drawing.Size(210, 34)
        Me.BTN_Finder.TabIndex = 1825
        Me.BTN_Finder.Text = "FINDER"
        Me.BTN_Finder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Standby
        '
        Me.TXT_Standby.AutoEllipsis = True
        Me.TXT_Standby.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Standby.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Standby.ForeColor = System.Drawing.Color.Black
        Me.TXT_Standby.Location = New System.Drawing.Point(1350, 5)
        Me.TXT_Standby.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Standby.Name = "TXT_Standby"
        Me.TXT_Standby.Size = New System.Drawing.Size(174, 25)
        Me.TXT_Standby.TabIndex = 1824
        Me.TXT_Standby.Text = "PLEASE WAIT"
        Me.TXT_Standby.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_Standby.Visible = False
        '
        'BTN_DB_Option2
        '
        Me.BTN_DB_Option2.AutoEllipsis = True
        Me.BTN_DB_Option2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Option2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Option2.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Option2.Location = New System.Drawing.Point(1016, 152)
        Me.BTN_DB_Option2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Option2.Name = "BTN_DB_Option2"
        Me.BTN_DB_Option2.Size = New System.Drawing.Size(324, 34)
        Me.BTN_DB_Option2.TabIndex = 1823
        Me.BTN_DB_Option2.Text = "ADD LOCATION"
        Me.BTN_DB_Option2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DB_Option1
        '
        Me.BTN_DB_Option1.AutoEllipsis = True
        Me.BTN_DB_Option1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Option1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Option1.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Option1.Location = New System.Drawing.Point(640, 152)
        Me.BTN_DB_Option1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Option1.Name = "BTN_DB_Option1"
        Me.BTN_DB_Option1.Size = New System.Drawing.Size(324, 34)
        Me.BTN_DB_Option1.TabIndex = 1822
        Me.BTN_DB_Option1.Text = "ADD MARKET"
        Me.BTN_DB_Option1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DB_Locations
        '
        Me.BTN_DB_Locations.AutoEllipsis = True
        Me.BTN_DB_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Locations.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Locations.Location = New System.Drawing.Point(314, 194)
        Me.BTN_DB_Locations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Locations.Name = "BTN_DB_Locations"
        Me.BTN_DB_Locations.Size = New System.Drawing.Size(216, 34)
        Me.BTN_DB_Locations.TabIndex = 1821
        Me.BTN_DB_Locations.Text = "LOCATIONS"
        Me.BTN_DB_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Locations.Visible = False
        '
        'BTN_DB_Wares
        '
        Me.BTN_DB_Wares.AutoEllipsis = True
        Me.BTN_DB_Wares.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Wares.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Wares.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Wares.Location = New System.Drawing.Point(314, 249)
        Me.BTN_DB_Wares.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Wares.Name = "BTN_DB_Wares"
        Me.BTN_DB_Wares.Size = New System.Drawing.Size(216, 34)
        Me.BTN_DB_Wares.TabIndex = 1820
        Me.BTN_DB_Wares.Text = "WARES"
        Me.BTN_DB_Wares.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Wares.Visible = False
        '
        'BTN_DB_Stations
        '
        Me.BTN_DB_Stations.AutoEllipsis = True
        Me.BTN_DB_Stations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_DB_Stations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DB_Stations.ForeColor = System.Drawing.Color.White
        Me.BTN_DB_Stations.Location = New System.Drawing.Point(314, 135)
        Me.BTN_DB_Stations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DB_Stations.Name = "BTN_DB_Stations"
        Me.BTN_DB_Stations.Size = New System.Drawing.Size(216, 34)
        Me.BTN_DB_Stations.TabIndex = 1819
        Me.BTN_DB_Stations.Text = "MARKETS"
        Me.BTN_DB_Stations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DB_Stations.Visible = False
        '
        'BTN_Options
        '
        Me.BTN_Options.AutoEllipsis = True
        Me.BTN_Options.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Options.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Options.ForeColor = System.Drawing.Color.White
        Me.BTN_Options.Location = New System.Drawing.Point(92, 135)
        Me.BTN_Options.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Options.Name = "BTN_Options"
        Me.BTN_Options.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Options.TabIndex = 1816
        Me.BTN_Options.Text = "OPTIONS"
        Me.BTN_Options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Options.Visible = False
        '
        'BTN_Panel
        '
        Me.BTN_Panel.AutoEllipsis = True
        Me.BTN_Panel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Panel.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Panel.ForeColor = System.Drawing.Color.White
        Me.BTN_Panel.Location = New System.Drawing.Point(92, 194)
        Me.BTN_Panel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Panel.Name = "BTN_Panel"
        Me.BTN_Panel.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Panel.TabIndex = 1818
        Me.BTN_Panel.Text = "PANEL"
        Me.BTN_Panel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Panel.Visible = False
        '
        'BTN_Quit
        '
        Me.BTN_Quit.AutoEllipsis = True
        Me.BTN_Quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.BTN_Quit.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Quit.ForeColor = System.Drawing.Color.White
        Me.BTN_Quit.Location = New System.Drawing.Point(92, 249)
        Me.BTN_Quit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Quit.Name = "BTN_Quit"
        Me.BTN_Quit.Size = New System.Drawing.Size(216, 34)
        Me.BTN_Quit.TabIndex = 1817
        Me.BTN_Quit.Text = "QUIT"
        Me.BTN_Quit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Quit.Visible = False
        '
        'TXT_MenuInfo
        '
        Me.TXT_MenuInfo.AutoEllipsis = True
        Me.TXT_MenuInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TXT_MenuInfo.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MenuInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MenuInfo.Location = New System.Drawing.Point(404, 92)
        Me.TXT_MenuInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MenuInfo.Name = "TXT_MenuInfo"
        Me.TXT_MenuInfo.Size = New System.Drawing.Size(216, 28)
        Me.TXT_MenuInfo.TabIndex = 1815
        Me.TXT_MenuInfo.Text = "CARTOGRAPHY"
        Me.TXT_MenuInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_MenuInfo.Visible = False
        '
        'BTN_ShipDestination_Mode
        '
        Me.BTN_ShipDestination_Mode.AutoEllipsis = True
        Me.BTN_ShipDestination_Mode.BackColor = System.Drawing.Color.Black
        Me.BTN_ShipDestination_Mode.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ShipDestination_Mode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ShipDestination_Mode.Location = New System.Drawing.Point(1772, 3)
        Me.BTN_ShipDestination_Mode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ShipDestination_Mode.Name = "BTN_ShipDestination_Mode"
        Me.BTN_ShipDestination_Mode.Size = New System.Drawing.Size(225, 28)
        Me.BTN_ShipDestination_Mode.TabIndex = 1812
        Me.BTN_ShipDestination_Mode.Text = "AUTO-DESTINATION"
        Me.BTN_ShipDestination_Mode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Locked
        '
        Me.BTN_Locked.AutoEllipsis = True
        Me.BTN_Locked.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Locked.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Locked.ForeColor = System.Drawing.Color.Black
        Me.BTN_Locked.Location = New System.Drawing.Point(1350, 89)
        Me.BTN_Locked.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Locked.Name = "BTN_Locked"
        Me.BTN_Locked.Size = New System.Drawing.Size(174, 28)
        Me.BTN_Locked.TabIndex = 1806
        Me.BTN_Locked.Text = "ROUTE ACTIVE"
        Me.BTN_Locked.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Locked.Visible = False
        '
        'DISP_POS_State
        '
        Me.DISP_POS_State.AutoEllipsis = True
        Me.DISP_POS_State.BackColor = System.Drawing.Color.Black
        Me.DISP_POS_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DISP_POS_State.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DISP_POS_State.Location = New System.Drawing.Point(876, 3)
        Me.DISP_POS_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DISP_POS_State.Name = "DISP_POS_State"
        Me.DISP_POS_State.Size = New System.Drawing.Size(225, 28)
        Me.DISP_POS_State.TabIndex = 1803
        Me.DISP_POS_State.Text = "CURRENT POSITION"
        Me.DISP_POS_State.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Time
        '
        Me.TXT_Time.AutoEllipsis = True
        Me.TXT_Time.AutoSize = True
        Me.TXT_Time.BackColor = System.Drawing.Color.Black
        Me.TXT_Time.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Time.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Time.Location = New System.Drawing.Point(1270, 5)
        Me.TXT_Time.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Time.Name = "TXT_Time"
        Me.TXT_Time.Size = New System.Drawing.Size(69, 26)
        Me.TXT_Time.TabIndex = 1786
        Me.TXT_Time.Text = "88:88"
        Me.TXT_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_POS_BotLine
        '
        Me.Menu_POS_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_POS_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_POS_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_POS_BotLine.Location = New System.Drawing.Point(640, 186)
        Me.Menu_POS_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_POS_BotLine.Name = "Menu_POS_BotLine"
        Me.Menu_POS_BotLine.Size = New System.Drawing.Size(699, 3)
        Me.Menu_POS_BotLine.TabIndex = 1944
        Me.Menu_POS_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_POS_TopLine
        '
        Me.Menu_POS_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_POS_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_POS_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_POS_TopLine.Location = New System.Drawing.Point(640, 152)
        Me.Menu_POS_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_POS_TopLine.Name = "Menu_POS_TopLine"
        Me.Menu_POS_TopLine.Size = New System.Drawing.Size(699, 2)
        Me.Menu_POS_TopLine.TabIndex = 1943
        Me.Menu_POS_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_TopLine
        '
        Me.POS_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TopLine.ForeColor = System.Drawing.Color.Black
        Me.POS_TopLine.Location = New System.Drawing.Point(640, 29)
        Me.POS_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.POS_TopLine.Name = "POS_TopLine"
        Me.POS_TopLine.Size = New System.Drawing.Size(699, 2)
        Me.POS_TopLine.TabIndex = 1942
        Me.POS_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_BottomLine
        '
        Me.POS_BottomLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_BottomLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_BottomLine.ForeColor = System.Drawing.Color.Black
        Me.POS_BottomLine.Location = New System.Drawing.Point(640, 123)
        Me.POS_BottomLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.POS_BottomLine.Name = "POS_BottomLine"
        Me.POS_BottomLine.Size = New System.Drawing.Size(699, 5)
        Me.POS_BottomLine.TabIndex = 1941
        Me.POS_BottomLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_TopLine
        '
        Me.DES_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TopLine.ForeColor = System.Drawing.Color.Black
        Me.DES_TopLine.Location = New System.Drawing.Point(1534, 29)
        Me.DES_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.DES_TopLine.Name = "DES_TopLine"
        Me.DES_TopLine.Size = New System.Drawing.Size(699, 2)
        Me.DES_TopLine.TabIndex = 1984
        Me.DES_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_BottomLine
        '
        Me.DES_BottomLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_BottomLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_BottomLine.ForeColor = System.Drawing.Color.Black
        Me.DES_BottomLine.Location = New System.Drawing.Point(1534, 123)
        Me.DES_BottomLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.DES_BottomLine.Name = "DES_BottomLine"
        Me.DES_BottomLine.Size = New System.Drawing.Size(699, 5)
        Me.DES_BottomLine.TabIndex = 1983
        Me.DES_BottomLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Database_BotLine
        '
        Me.Menu_Database_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Database_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Database_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Database_BotLine.Location = New System.Drawing.Point(314, 283)
        Me.Menu_Database_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Database_BotLine.Name = "Menu_Database_BotLine"
        Me.Menu_Database_BotLine.Size = New System.Drawing.Size(216, 3)
        Me.Menu_Database_BotLine.TabIndex = 1988
        Me.Menu_Database_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Database_TopLine
        '
        Me.Menu_Database_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Database_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Database_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Database_TopLine.Location = New System.Drawing.Point(314, 135)
        Me.Menu_Database_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Database_TopLine.Name = "Menu_Database_TopLine"
        Me.Menu_Database_TopLine.Size = New System.Drawing.Size(216, 2)
        Me.Menu_Database_TopLine.TabIndex = 1987
        Me.Menu_Database_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Control_BotLine
        '
        Me.Menu_Control_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Control_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Control_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Control_BotLine.Location = New System.Drawing.Point(92, 282)
        Me.Menu_Control_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Control_BotLine.Name = "Menu_Control_BotLine"
        Me.Menu_Control_BotLine.Size = New System.Drawing.Size(216, 3)
        Me.Menu_Control_BotLine.TabIndex = 1986
        Me.Menu_Control_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Control_Topline
        '
        Me.Menu_Control_Topline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Control_Topline.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Control_Topline.ForeColor = System.Drawing.Color.Black
        Me.Menu_Control_Topline.Location = New System.Drawing.Point(92, 135)
        Me.Menu_Control_Topline.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Control_Topline.Name = "Menu_Control_Topline"
        Me.Menu_Control_Topline.Size = New System.Drawing.Size(216, 2)
        Me.Menu_Control_Topline.TabIndex = 1985
        Me.Menu_Control_Topline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Routes_BotLine
        '
        Me.Menu_Routes_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Routes_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Routes_BotLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Routes_BotLine.Location = New System.Drawing.Point(2637, 263)
        Me.Menu_Routes_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Routes_BotLine.Name = "Menu_Routes_BotLine"
        Me.Menu_Routes_BotLine.Size = New System.Drawing.Size(210, 3)
        Me.Menu_Routes_BotLine.TabIndex = 1992
        Me.Menu_Routes_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Routes_TopLine
        '
        Me.Menu_Routes_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Routes_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Routes_TopLine.ForeColor = System.Drawing.Color.Black
        Me.Menu_Routes_TopLine.Location = New System.Drawing.Point(2637, 171)
        Me.Menu_Routes_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Menu_Routes_TopLine.Name = "Menu_Routes_TopLine"
        Me.Menu_Routes_TopLine.Size = New System.Drawing.Size(210, 2)
        Me.Menu_Routes_TopLine.TabIndex = 1991
        Me.Menu_Routes_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Menu_Routes_TopLine.Visible = False
        '
        'COM_Edit6_WD3
        '
        Me.COM_Edit6_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit6_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit6_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit6_WD3.Location = New System.Drawing.Point(609, 31)
        Me.COM_Edit6_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit6_WD3.Name = "COM_Edit6_WD3"
        Me.COM_Edit6_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit6_WD3.TabIndex = 2017
        Me.COM_Edit6_WD3.Text = "q"
        Me.COM_Edit6_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'COM_Edit12_WD3
        '
        Me.COM_Edit12_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.COM_Edit12_WD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.COM_Edit12_WD3.ForeColor = System.Drawing.Color.Black
        Me.COM_Edit12_WD3.Location = New System.Drawing.Point(2772, 31)
        Me.COM_Edit12_WD3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.COM_Edit12_WD3.Name = "COM_Edit12_WD3"
        Me.COM_Edit12_WD3.Size = New System.Drawing.Size(21, 22)
        Me.COM_Edit12_WD3.TabIndex = 2019
        Me.COM_Edit12_WD3.Text = "q"
        Me.COM_Edit12_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_MissionCount
        '
        Me.TXT_MissionCount.AutoEllipsis = True
        Me.TXT_MissionCount.AutoSize = True
        Me.TXT_MissionCount.BackColor = System.Drawing.Color.Black
        Me.TXT_MissionCount.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_MissionCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_MissionCount.Location = New System.Drawing.Point(2295, 58)
        Me.TXT_MissionCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_MissionCount.Name = "TXT_MissionCount"
        Me.TXT_MissionCount.Size = New System.Drawing.Size(22, 24)
        Me.TXT_MissionCount.TabIndex = 2025
        Me.TXT_MissionCount.Text = "8"
        Me.TXT_MissionCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_MissionCount.Visible = False
        '
        'TopLeftLine
        '
        Me.TopLeftLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopLeftLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopLeftLine.ForeColor = System.Drawing.Color.Black
        Me.TopLeftLine.Location = New System.Drawing.Point(80, 31)
        Me.TopLeftLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TopLeftLine.Name = "TopLeftLine"
        Me.TopLeftLine.Size = New System.Drawing.Size(550, 2)
        Me.TopLeftLine.TabIndex = 2027
        Me.TopLeftLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BotLeftLine
        '
        Me.BotLeftLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BotLeftLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotLeftLine.ForeColor = System.Drawing.Color.Black
        Me.BotLeftLine.Location = New System.Drawing.Point(80, 86)
        Me.BotLeftLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BotLeftLine.Name = "BotLeftLine"
        Me.BotLeftLine.Size = New System.Drawing.Size(550, 3)
        Me.BotLeftLine.TabIndex = 2028
        Me.BotLeftLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BotMidLine
        '
        Me.BotMidLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BotMidLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotMidLine.ForeColor = System.Drawing.Color.Black
        Me.BotMidLine.Location = New System.Drawing.Point(1350, 86)
        Me.BotMidLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BotMidLine.Name = "BotMidLine"
        Me.BotMidLine.Size = New System.Drawing.Size(174, 3)
        Me.BotMidLine.TabIndex = 2030
        Me.BotMidLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopMidLine
        '
        Me.TopMidLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopMidLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopMidLine.ForeColor = System.Drawing.Color.Black
        Me.TopMidLine.Location = New System.Drawing.Point(1350, 31)
        Me.TopMidLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TopMidLine.Name = "TopMidLine"
        Me.TopMidLine.Size = New System.Drawing.Size(174, 2)
        Me.TopMidLine.TabIndex = 2029
        Me.TopMidLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BotRightLine
        '
        Me.BotRightLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BotRightLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotRightLine.ForeColor = System.Drawing.Color.Black
        Me.BotRightLine.Location = New System.Drawing.Point(2242, 86)
        Me.BotRightLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BotRightLine.Name = "BotRightLine"
        Me.BotRightLine.Size = New System.Drawing.Size(550, 3)
        Me.BotRightLine.TabIndex = 2032
        Me.BotRightLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TopRightLine
        '
        Me.TopRightLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopRightLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopRightLine.ForeColor = System.Drawing.Color.Black
        Me.TopRightLine.Location = New System.Drawing.Point(2242, 31)
        Me.TopRightLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TopRightLine.Name = "TopRightLine"
        Me.TopRightLine.Size = New System.Drawing.Size(550, 2)
        Me.TopRightLine.TabIndex = 2031
        Me.TopRightLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Date
        '
        Me.TXT_Date.AutoEllipsis = True
        Me.TXT_Date.AutoSize = True
        Me.TXT_Date.BackColor = System.Drawing.Color.Black
        Me.TXT_Date.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Date.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Date.Location = New System.Drawing.Point(1534, 5)
        Me.TXT_Date.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Date.Name = "TXT_Date"
        Me.TXT_Date.Size = New System.Drawing.Size(130, 26)
        Me.TXT_Date.TabIndex = 2038
        Me.TXT_Date.Text = "00/00/0000"
        Me.TXT_Date.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_ShoppingCount
        '
        Me.TXT_ShoppingCount.AutoEllipsis = True
        Me.TXT_ShoppingCount.AutoSize = True
        Me.TXT_ShoppingCount.BackColor = System.Drawing.Color.Black
        Me.TXT_ShoppingCount.Font = New System.Drawing.Font("Sintony", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_ShoppingCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_ShoppingCount.Location = New System.Drawing.Point(2391, 58)
        Me.TXT_ShoppingCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_ShoppingCount.Name = "TXT_ShoppingCount"
        Me.TXT_ShoppingCount.Size = New System.Drawing.Size(22, 24)
        Me.TXT_ShoppingCount.TabIndex = 2039
        Me.TXT_ShoppingCount.Text = "8"
        Me.TXT_ShoppingCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TXT_ShoppingCount.Visible = False
        '
        'POS_Warning
        '
        Me.POS_Warning.AutoSize = True
        Me.POS_Warning.BackColor = System.Drawing.Color.Black
        Me.POS_Warning.Font = New System.Drawing.Font("Sintony", 10.0!)
        Me.POS_Warning.ForeColor = System.Drawing.Color.White
        Me.POS_Warning.Location = New System.Drawing.Point(669, 126)
        Me.POS_Warning.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Warning.Name = "POS_Warning"
        Me.POS_Warning.Size = New System.Drawing.Size(0, 26)
        Me.POS_Warning.TabIndex = 2044
        Me.POS_Warning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.POS_Warning.Visible = False
        '
        'POS_Note
        '
        Me.POS_Note.AutoEllipsis = True
        Me.POS_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Note.ForeColor = System.Drawing.Color.Black
        Me.POS_Note.Location = New System.Drawing.Point(736, 2)
        Me.POS_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Note.Name = "POS_Note"
        Me.POS_Note.Size = New System.Drawing.Size(126, 28)
        Me.POS_Note.TabIndex = 2045
        Me.POS_Note.Text = "NOTE"
        Me.POS_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Note
        '
        Me.DES_Note.AutoEllipsis = True
        Me.DES_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Note.ForeColor = System.Drawing.Color.Black
        Me.DES_Note.Location = New System.Drawing.Point(2012, 2)
        Me.DES_Note.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Note.Name = "DES_Note"
        Me.DES_Note.Size = New System.Drawing.Size(126, 28)
        Me.DES_Note.TabIndex = 2097
        Me.DES_Note.Text = "NOTE"
        Me.DES_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Fuel
        '
        Me.PIC_Fuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PIC_Fuel.Location = New System.Drawing.Point(2204, 2)
        Me.PIC_Fuel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Fuel.Name = "PIC_Fuel"
        Me.PIC_Fuel.Size = New System.Drawing.Size(28, 28)
        Me.PIC_Fuel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Fuel.TabIndex = 2103
        Me.PIC_Fuel.TabStop = False
        Me.PIC_Fuel.Visible = False
        '
        'DES_GIF
        '
        Me.DES_GIF.BackColor = System.Drawing.Color.Black
        Me.DES_GIF.Location = New System.Drawing.Point(1536, 32)
        Me.DES_GIF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_GIF.Name = "DES_GIF"
        Me.DES_GIF.Size = New System.Drawing.Size(88, 88)
        Me.DES_GIF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_GIF.TabIndex = 2102
        Me.DES_GIF.TabStop = False
        Me.DES_GIF.Visible = False
        '
        'POS_GIF
        '
        Me.POS_GIF.BackColor = System.Drawing.Color.Black
        Me.POS_GIF.Location = New System.Drawing.Point(642, 32)
        Me.POS_GIF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_GIF.Name = "POS_GIF"
        Me.POS_GIF.Size = New System.Drawing.Size(88, 88)
        Me.POS_GIF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_GIF.TabIndex = 2098
        Me.POS_GIF.TabStop = False
        '
        'Panel_DestinationDisplay
        '
        Me.Panel_DestinationDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_DestinationDisplay.Location = New System.Drawing.Point(1534, 31)
        Me.Panel_DestinationDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_DestinationDisplay.Name = "Panel_DestinationDisplay"
        Me.Panel_DestinationDisplay.Size = New System.Drawing.Size(699, 92)
        Me.Panel_DestinationDisplay.TabIndex = 2096
        Me.Panel_DestinationDisplay.TabStop = False
        '
        'Panel_PositionDisplay
        '
        Me.Panel_PositionDisplay.BackColor = System.Drawing.Color.Black
        Me.Panel_PositionDisplay.Location = New System.Drawing.Point(640, 31)
        Me.Panel_PositionDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_PositionDisplay.Name = "Panel_PositionDisplay"
        Me.Panel_PositionDisplay.Size = New System.Drawing.Size(699, 92)
        Me.Panel_PositionDisplay.TabIndex = 2046
        Me.Panel_PositionDisplay.TabStop = False
        '
        'HUD_Large
        '
        Me.HUD_Large.BackColor = System.Drawing.Color.Black
        Me.HUD_Large.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Large.Location = New System.Drawing.Point(696, 2)
        Me.HUD_Large.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Large.Name = "HUD_Large"
        Me.HUD_Large.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Large.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.HUD_Large.TabIndex = 2043
        Me.HUD_Large.TabStop = False
        '
        'HUD_Medium
        '
        Me.HUD_Medium.BackColor = System.Drawing.Color.Black
        Me.HUD_Medium.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Medium.Location = New System.Drawing.Point(668, 2)
        Me.HUD_Medium.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Medium.Name = "HUD_Medium"
        Me.HUD_Medium.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Medium.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.HUD_Medium.TabIndex = 2042
        Me.HUD_Medium.TabStop = False
        '
        'HUD_Small
        '
        Me.HUD_Small.BackColor = System.Drawing.Color.Black
        Me.HUD_Small.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HUD_Small.Location = New System.Drawing.Point(640, 2)
        Me.HUD_Small.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HUD_Small.Name = "HUD_Small"
        Me.HUD_Small.Size = New System.Drawing.Size(28, 28)
        Me.HUD_Small.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.HUD_Small.TabIndex = 2041
        Me.HUD_Small.TabStop = False
        '
        'BTN_Command6
        '
        Me.BTN_Command6.BackColor = System.Drawing.Color.Black
        Me.BTN_Command6.Location = New System.Drawing.Point(555, 31)
        Me.BTN_Command6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command6.Name = "BTN_Command6"
        Me.BTN_Command6.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command6.TabIndex = 2016
        Me.BTN_Command6.TabStop = False
        '
        'Blender3
        '
        Me.Blender3.BackColor = System.Drawing.Color.Silver
        Me.Blender3.Location = New System.Drawing.Point(1348, 29)
        Me.Blender3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Blender3.Name = "Blender3"
        Me.Blender3.Size = New System.Drawing.Size(177, 2)
        Me.Blender3.TabIndex = 2014
        Me.Blender3.TabStop = False
        '
        'Blender2
        '
        Me.Blender2.BackColor = System.Drawing.Color.Silver
        Me.Blender2.Location = New System.Drawing.Point(2240, 29)
        Me.Blender2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Blender2.Name = "Blender2"
        Me.Blender2.Size = New System.Drawing.Size(633, 2)
        Me.Blender2.TabIndex = 2013
        Me.Blender2.TabStop = False
        '
        'Blender1
        '
        Me.Blender1.BackColor = System.Drawing.Color.Silver
        Me.Blender1.Location = New System.Drawing.Point(75, 29)
        Me.Blender1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Blender1.Name = "Blender1"
        Me.Blender1.Size = New System.Drawing.Size(560, 2)
        Me.Blender1.TabIndex = 2012
        Me.Blender1.TabStop = False
        '
        'BTN_Connect
        '
        Me.BTN_Connect.BackColor = System.Drawing.Color.Black
        Me.BTN_Connect.Location = New System.Drawing.Point(1449, 31)
        Me.BTN_Connect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Connect.Name = "BTN_Connect"
        Me.BTN_Connect.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Connect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Connect.TabIndex = 1792
        Me.BTN_Connect.TabStop = False
        '
        'BTN_Trade
        '
        Me.BTN_Trade.BackColor = System.Drawing.Color.Black
        Me.BTN_Trade.Location = New System.Drawing.Point(1350, 31)
        Me.BTN_Trade.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Trade.Name = "BTN_Trade"
        Me.BTN_Trade.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Trade.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Trade.TabIndex = 1791
        Me.BTN_Trade.TabStop = False
        '
        'BTN_Command5
        '
        Me.BTN_Command5.BackColor = System.Drawing.Color.Black
        Me.BTN_Command5.Location = New System.Drawing.Point(460, 31)
        Me.BTN_Command5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command5.Name = "BTN_Command5"
        Me.BTN_Command5.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command5.TabIndex = 1790
        Me.BTN_Command5.TabStop = False
        '
        'BTN_Command3
        '
        Me.BTN_Command3.BackColor = System.Drawing.Color.Black
        Me.BTN_Command3.Location = New System.Drawing.Point(270, 31)
        Me.BTN_Command3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command3.Name = "BTN_Command3"
        Me.BTN_Command3.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command3.TabIndex = 1789
        Me.BTN_Command3.TabStop = False
        '
        'BTN_Command4
        '
        Me.BTN_Command4.BackColor = System.Drawing.Color.Black
        Me.BTN_Command4.Location = New System.Drawing.Point(364, 31)
        Me.BTN_Command4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command4.Name = "BTN_Command4"
        Me.BTN_Command4.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command4.TabIndex = 1788
        Me.BTN_Command4.TabStop = False
        '
        'BTN_Command2
        '
        Me.BTN_Command2.BackColor = System.Drawing.Color.Black
        Me.BTN_Command2.Location = New System.Drawing.Point(176, 31)
        Me.BTN_Command2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command2.Name = "BTN_Command2"
        Me.BTN_Command2.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command2.TabIndex = 1787
        Me.BTN_Command2.TabStop = False
        '
        'BTN_Command1
        '
        Me.BTN_Command1.BackColor = System.Drawing.Color.Black
        Me.BTN_Command1.Location = New System.Drawing.Point(80, 31)
        Me.BTN_Command1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command1.Name = "BTN_Command1"
        Me.BTN_Command1.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command1.TabIndex = 1785
        Me.BTN_Command1.TabStop = False
        '
        'BTN_Command10
        '
        Me.BTN_Command10.BackColor = System.Drawing.Color.Black
        Me.BTN_Command10.Location = New System.Drawing.Point(2528, 31)
        Me.BTN_Command10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command10.Name = "BTN_Command10"
        Me.BTN_Command10.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command10.TabIndex = 1797
        Me.BTN_Command10.TabStop = False
        '
        'BTN_Command9
        '
        Me.BTN_Command9.BackColor = System.Drawing.Color.Black
        Me.BTN_Command9.Location = New System.Drawing.Point(2433, 31)
        Me.BTN_Command9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command9.Name = "BTN_Command9"
        Me.BTN_Command9.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command9.TabIndex = 1796
        Me.BTN_Command9.TabStop = False
        '
        'BTN_Command11
        '
        Me.BTN_Command11.BackColor = System.Drawing.Color.Black
        Me.BTN_Command11.Location = New System.Drawing.Point(2624, 31)
        Me.BTN_Command11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command11.Name = "BTN_Command11"
        Me.BTN_Command11.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command11.TabIndex = 1795
        Me.BTN_Command11.TabStop = False
        '
        'BTN_Command7
        '
        Me.BTN_Command7.BackColor = System.Drawing.Color.Black
        Me.BTN_Command7.Location = New System.Drawing.Point(2242, 31)
        Me.BTN_Command7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command7.Name = "BTN_Command7"
        Me.BTN_Command7.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command7.TabIndex = 1794
        Me.BTN_Command7.TabStop = False
        '
        'BTN_Command8
        '
        Me.BTN_Command8.BackColor = System.Drawing.Color.Black
        Me.BTN_Command8.Location = New System.Drawing.Point(2338, 31)
        Me.BTN_Command8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command8.Name = "BTN_Command8"
        Me.BTN_Command8.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command8.TabIndex = 1793
        Me.BTN_Command8.TabStop = False
        '
        'BTN_Command12
        '
        Me.BTN_Command12.BackColor = System.Drawing.Color.Black
        Me.BTN_Command12.Location = New System.Drawing.Point(2718, 31)
        Me.BTN_Command12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Command12.Name = "BTN_Command12"
        Me.BTN_Command12.Size = New System.Drawing.Size(75, 55)
        Me.BTN_Command12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BTN_Command12.TabIndex = 2018
        Me.BTN_Command12.TabStop = False
        '
        'TXT_Fuel
        '
        Me.TXT_Fuel.AutoEllipsis = True
        Me.TXT_Fuel.BackColor = System.Drawing.Color.Black
        Me.TXT_Fuel.Font = New System.Drawing.Font("Sintony", 8.999999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Fuel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Fuel.Location = New System.Drawing.Point(2139, 2)
        Me.TXT_Fuel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Fuel.Name = "TXT_Fuel"
        Me.TXT_Fuel.Size = New System.Drawing.Size(64, 28)
        Me.TXT_Fuel.TabIndex = 2104
        Me.TXT_Fuel.Text = "- - -"
        Me.TXT_Fuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_ClipSystem
        '
        Me.POS_ClipSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_ClipSystem.Location = New System.Drawing.Point(1114, 2)
        Me.POS_ClipSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_ClipSystem.Name = "POS_ClipSystem"
        Me.POS_ClipSystem.Size = New System.Drawing.Size(28, 28)
        Me.POS_ClipSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_ClipSystem.TabIndex = 2105
        Me.POS_ClipSystem.TabStop = False
        Me.POS_ClipSystem.Visible = False
        '
        'POS_ClipStation
        '
        Me.POS_ClipStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_ClipStation.Location = New System.Drawing.Point(1150, 2)
        Me.POS_ClipStation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.POS_ClipStation.Name = "POS_ClipStation"
        Me.POS_ClipStation.Size = New System.Drawing.Size(28, 28)
        Me.POS_ClipStation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_ClipStation.TabIndex = 2106
        Me.POS_ClipStation.TabStop = False
        Me.POS_ClipStation.Visible = False
        '
        'DES_ClipStation
        '
        Me.DES_ClipStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_ClipStation.Location = New System.Drawing.Point(1730, 2)
        Me.DES_ClipStation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_ClipStation.Name = "DES_ClipStation"
        Me.DES_ClipStation.Size = New System.Drawing.Size(28, 28)
        Me.DES_ClipStation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_ClipStation.TabIndex = 2108
        Me.DES_ClipStation.TabStop = False
        Me.DES_ClipStation.Visible = False
        '
        'DES_ClipSystem
        '
        Me.DES_ClipSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_ClipSystem.Location = New System.Drawing.Point(1694, 2)
        Me.DES_ClipSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DES_ClipSystem.Name = "DES_ClipSystem"
        Me.DES_ClipSystem.Size = New System.Drawing.Size(28, 28)
        Me.DES_ClipSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.DES_ClipSystem.TabIndex = 2107
        Me.DES_ClipSystem.TabStop = False
        Me.DES_ClipSystem.Visible = False
        '
        'Panel_MainUI_top
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2580, 298)
        Me.Controls.Add(Me.Blender1)
        Me.Controls.Add(Me.DES_ClipStation)
        Me.Controls.Add(Me.DES_ClipSystem)
        Me.Controls.Add(Me.POS_ClipStation)
        Me.Controls.Add(Me.POS_ClipSystem)
        Me.Controls.Add(Me.TXT_Fuel)
        Me.Controls.Add(Me.DES_TopLine)
        Me.Controls.Add(Me.PIC_Fuel)
        Me.Controls.Add(Me.DES_GIF)
        Me.Controls.Add(Me.BotRightLine)
        Me.Controls.Add(Me.POS_TopLine)
        Me.Controls.Add(Me.POS_GIF)
        Me.Controls.Add(Me.Menu_POS_BotLine)
        Me.Controls.Add(Me.Menu_POS_TopLine)
        Me.Controls.Add(Me.BTN_DB_Option2)
        Me.Controls.Add(Me.BTN_DB_Option1)
        Me.Controls.Add(Me.DES_Note)
        Me.Controls.Add(Me.Panel_DestinationDisplay)
        Me.Controls.Add(Me.Panel_PositionDisplay)
        Me.Controls.Add(Me.POS_Note)
        Me.Controls.Add(Me.POS_Warning)
        Me.Controls.Add(Me.HUD_Large)
        Me.Controls.Add(Me.HUD_Medium)
        Me.Controls.Add(Me.HUD_Small)
        Me.Controls.Add(Me.TXT_ShoppingCount)
        Me.Controls.Add(Me.TXT_Date)
        Me.Controls.Add(Me.TXT_Standby)
        Me.Controls.Add(Me.TXT_Time)
        Me.Controls.Add(Me.TopRightLine)
        Me.Controls.Add(Me.BotLeftLine)
        Me.Controls.Add(Me.BotMidLine)
        Me.Controls.Add(Me.TopMidLine)
        Me.Controls.Add(Me.TopLeftLine)
        Me.Controls.Add(Me.TXT_MissionCount)
        Me.Controls.Add(Me.COM_Edit12_WD3)
        Me.Controls.Add(Me.COM_Edit6_WD3)
        Me.Controls.Add(Me.BTN_Command6)
        Me.Controls.Add(Me.Blender3)
        Me.Controls.Add(Me.Blender2)
        Me.Controls.Add(Me.Menu_Routes_BotLine)
        Me.Controls.Add(Me.Menu_Routes_TopLine)
        Me.Controls.Add(Me.Menu_Database_BotLine)
        Me.Controls.Add(Me.Menu_Database_TopLine)
        Me.Controls.Add(Me.Menu_Control_BotLine)
        Me.Controls.Add(Me.Menu_Control_Topline)
        Me.Controls.Add(Me.DES_BottomLine)
        Me.Controls.Add(Me.POS_BottomLine)
        Me.Controls.Add(Me.LB_Buttons)
        Me.Controls.Add(Me.COM_Edit11_WD3)
        Me.Controls.Add(Me.COM_Edit10_WD3)
        Me.Controls.Add(Me.COM_Edit9_WD3)
        Me.Controls.Add(Me.COM_Edit8_WD3)
        Me.Controls.Add(Me.COM_Edit7_WD3)
        Me.Controls.Add(Me.COM_Edit5_WD3)
        Me.Controls.Add(Me.COM_Edit4_WD3)
        Me.Controls.Add(Me.COM_Edit3_WD3)
        Me.Controls.Add(Me.COM_Edit2_WD3)
        Me.Controls.Add(Me.COM_Edit1_WD3)
        Me.Controls.Add(Me.TXT_Connect_TimeOut)
        Me.Controls.Add(Me.TXT_ConnectInfo)
        Me.Controls.Add(Me.BTN_Planner)
        Me.Controls.Add(Me.BTN_Finder)
        Me.Controls.Add(Me.BTN_DB_Locations)
        Me.Controls.Add(Me.BTN_DB_Wares)
        Me.Controls.Add(Me.BTN_DB_Stations)
        Me.Controls.Add(Me.BTN_Options)
        Me.Controls.Add(Me.BTN_Panel)
        Me.Controls.Add(Me.BTN_Quit)
        Me.Controls.Add(Me.TXT_MenuInfo)
        Me.Controls.Add(Me.BTN_ShipDestination_Mode)
        Me.Controls.Add(Me.BTN_Locked)
        Me.Controls.Add(Me.DISP_POS_State)
        Me.Controls.Add(Me.BTN_Connect)
        Me.Controls.Add(Me.BTN_Trade)
        Me.Controls.Add(Me.BTN_Command5)
        Me.Controls.Add(Me.BTN_Command3)
        Me.Controls.Add(Me.BTN_Command4)
        Me.Controls.Add(Me.BTN_Command2)
        Me.Controls.Add(Me.BTN_Command1)
        Me.Controls.Add(Me.BTN_Command10)
        Me.Controls.Add(Me.BTN_Command9)
        Me.Controls.Add(Me.BTN_Command11)
        Me.Controls.Add(Me.BTN_Command7)
        Me.Controls.Add(Me.BTN_Command8)
        Me.Controls.Add(Me.BTN_Command12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_MainUI_top"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1915; 194"
        Me.Text = "Form1"
        CType(Me.PIC_Fuel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_GIF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_GIF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel_DestinationDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel_PositionDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Large, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Medium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HUD_Small, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Blender1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Connect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Trade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_ClipSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.POS_ClipStation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_ClipStation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DES_ClipSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB_Buttons As ListBox
    Friend WithEvents COM_Edit11_WD3 As Label
    Friend WithEvents COM_Edit10_WD3 As Label
    Friend WithEvents COM_Edit9_WD3 As Label
    Friend WithEvents COM_Edit8_WD3 As Label
    Friend WithEvents COM_Edit7_WD3 As Label
    Friend WithEvents COM_Edit5_WD3 As Label
    Friend WithEvents COM_Edit4_WD3 As Label
    Friend WithEvents COM_Edit3_WD3 As Label
    Friend WithEvents COM_Edit2_WD3 As Label
    Friend WithEvents COM_Edit1_WD3 As Label
    Friend WithEvents TXT_Connect_TimeOut As Label
    Friend WithEvents TXT_ConnectInfo As Label
    Friend WithEvents BTN_Planner As Label
    Friend WithEvents BTN_Finder As Label
    Friend WithEvents TXT_Standby As Label
    Friend WithEvents BTN_DB_Option2 As Label
    Friend WithEvents BTN_DB_Option1 As Label
    Friend WithEvents BTN_DB_Locations As Label
    Friend WithEvents BTN_DB_Wares As Label
    Friend WithEvents BTN_DB_Stations As Label
    Friend WithEvents BTN_Options As Label
    Friend WithEvents BTN_Panel As Label
    Friend WithEvents BTN_Quit As Label
    Friend WithEvents TXT_MenuInfo As Label
    Friend WithEvents BTN_ShipDestination_Mode As Label
    Friend WithEvents BTN_Locked As Label
    Friend WithEvents DISP_POS_State As Label
    Friend WithEvents BTN_Command10 As PictureBox
    Friend WithEvents BTN_Command9 As PictureBox
    Friend WithEvents BTN_Command11 As PictureBox
    Friend WithEvents BTN_Command7 As PictureBox
    Friend WithEvents BTN_Command8 As PictureBox
    Friend WithEvents BTN_Connect As PictureBox
    Friend WithEvents BTN_Trade As PictureBox
    Friend WithEvents BTN_Command5 As PictureBox
    Friend WithEvents BTN_Command3 As PictureBox
    Friend WithEvents BTN_Command4 As PictureBox
    Friend WithEvents BTN_Command2 As PictureBox
    Friend WithEvents TXT_Time As Label
    Friend WithEvents BTN_Command1 As PictureBox
    Friend WithEvents Menu_POS_BotLine As Label
    Friend WithEvents Menu_POS_TopLine As Label
    Friend WithEvents POS_TopLine As Label
    Friend WithEvents POS_BottomLine As Label
    Friend WithEvents DES_TopLine As Label
    Friend WithEvents DES_BottomLine As Label
    Friend WithEvents Menu_Database_BotLine As Label
    Friend WithEvents Menu_Database_TopLine As Label
    Friend WithEvents Menu_Control_BotLine As Label
    Friend WithEvents Menu_Control_Topline As Label
    Friend WithEvents Menu_Routes_BotLine As Label
    Friend WithEvents Menu_Routes_TopLine As Label
    Friend WithEvents Blender3 As PictureBox
    Friend WithEvents Blender2 As PictureBox
    Friend WithEvents Blender1 As PictureBox
    Friend WithEvents COM_Edit6_WD3 As Label
    Friend WithEvents BTN_Command6 As PictureBox
    Friend WithEvents COM_Edit12_WD3 As Label
    Friend WithEvents BTN_Command12 As PictureBox
    Friend WithEvents TXT_MissionCount As Label
    Friend WithEvents TopLeftLine As Label
    Friend WithEvents BotLeftLine As Label
    Friend WithEvents BotMidLine As Label
    Friend WithEvents TopMidLine As Label
    Friend WithEvents BotRightLine As Label
    Friend WithEvents TopRightLine As Label
    Friend WithEvents TXT_Date As Label
    Friend WithEvents TXT_ShoppingCount As Label
    Friend WithEvents HUD_Small As PictureBox
    Friend WithEvents HUD_Medium As PictureBox
    Friend WithEvents HUD_Large As PictureBox
    Friend WithEvents POS_Warning As Label
    Friend WithEvents POS_Note As Label
    Friend WithEvents Panel_DestinationDisplay As PictureBox
    Friend WithEvents DES_Note As Label
    Friend WithEvents Panel_PositionDisplay As PictureBox
    Friend WithEvents POS_GIF As PictureBox
    Friend WithEvents DES_GIF As PictureBox
    Friend WithEvents PIC_Fuel As PictureBox
    Friend WithEvents TXT_Fuel As Label
    Friend WithEvents POS_ClipSystem As PictureBox
    Friend WithEvents POS_ClipStation As PictureBox
    Friend WithEvents DES_ClipStation As PictureBox
    Friend WithEvents DES_ClipSystem As PictureBox
End Class
