Partial Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.Panel_info = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.BTN_AddCommodity = New System.Windows.Forms.Label()
        Me.BTN_AddOutfitting = New System.Windows.Forms.Label()
        Me.BTN_AddShipType = New System.Windows.Forms.Label()
        Me.BTN_AddElement = New System.Windows.Forms.Label()
        Me.MainLine = New System.Windows.Forms.Label()
        Me.BTN_Sub1 = New System.Windows.Forms.Label()
        Me.BTN_Sub2 = New System.Windows.Forms.Label()
        Me.BTN_Sub3 = New System.Windows.Forms.Label()
        Me.BTN_Sub4 = New System.Windows.Forms.Label()
        Me.SubLine = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BTN_Load = New System.Windows.Forms.Label()
        Me.BTN_Save = New System.Windows.Forms.Label()
        Me.BTN_Clear = New System.Windows.Forms.Label()
        Me.BTN_Update = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PIC_Wait = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FRM_Select = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListBox = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FRM_Shopping = New System.Windows.Forms.Panel()
        Me.SRT_Name = New System.Windows.Forms.Label()
        Me.SRT_Type = New System.Windows.Forms.Label()
        Me.SRT_Price = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SRT_Location = New System.Windows.Forms.Label()
        Me.SRT_Distance = New System.Windows.Forms.Label()
        Me.TB_ItemCount = New System.Windows.Forms.TextBox()
        Me.SHOP_Icon1 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name1 = New System.Windows.Forms.Label()
        Me.SHOP_Type1 = New System.Windows.Forms.Label()
        Me.SHOP_Price1 = New System.Windows.Forms.Label()
        Me.SHOP_Count1 = New System.Windows.Forms.Label()
        Me.LOC_Icon1 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location1 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY1 = New System.Windows.Forms.Label()
        Me.LOC_Price1 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS1 = New System.Windows.Forms.Label()
        Me.SHOP_Icon2 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name2 = New System.Windows.Forms.Label()
        Me.SHOP_Type2 = New System.Windows.Forms.Label()
        Me.SHOP_Price2 = New System.Windows.Forms.Label()
        Me.SHOP_Count2 = New System.Windows.Forms.Label()
        Me.LOC_Icon2 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location2 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY2 = New System.Windows.Forms.Label()
        Me.LOC_Price2 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS2 = New System.Windows.Forms.Label()
        Me.SHOP_Icon3 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name3 = New System.Windows.Forms.Label()
        Me.SHOP_Type3 = New System.Windows.Forms.Label()
        Me.SHOP_Price3 = New System.Windows.Forms.Label()
        Me.SHOP_Count3 = New System.Windows.Forms.Label()
        Me.LOC_Icon3 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location3 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY3 = New System.Windows.Forms.Label()
        Me.LOC_Price3 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS3 = New System.Windows.Forms.Label()
        Me.SHOP_Icon4 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name4 = New System.Windows.Forms.Label()
        Me.SHOP_Type4 = New System.Windows.Forms.Label()
        Me.SHOP_Price4 = New System.Windows.Forms.Label()
        Me.SHOP_Count4 = New System.Windows.Forms.Label()
        Me.LOC_Icon4 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location4 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY4 = New System.Windows.Forms.Label()
        Me.LOC_Price4 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS4 = New System.Windows.Forms.Label()
        Me.SHOP_Icon5 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name5 = New System.Windows.Forms.Label()
        Me.SHOP_Type5 = New System.Windows.Forms.Label()
        Me.SHOP_Price5 = New System.Windows.Forms.Label()
        Me.SHOP_Count5 = New System.Windows.Forms.Label()
        Me.LOC_Icon5 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location5 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY5 = New System.Windows.Forms.Label()
        Me.LOC_Price5 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS5 = New System.Windows.Forms.Label()
        Me.SHOP_Icon6 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name6 = New System.Windows.Forms.Label()
        Me.SHOP_Type6 = New System.Windows.Forms.Label()
        Me.SHOP_Price6 = New System.Windows.Forms.Label()
        Me.SHOP_Count6 = New System.Windows.Forms.Label()
        Me.LOC_Icon6 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location6 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY6 = New System.Windows.Forms.Label()
        Me.LOC_Price6 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS6 = New System.Windows.Forms.Label()
        Me.SHOP_Icon7 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name7 = New System.Windows.Forms.Label()
        Me.SHOP_Type7 = New System.Windows.Forms.Label()
        Me.SHOP_Price7 = New System.Windows.Forms.Label()
        Me.SHOP_Count7 = New System.Windows.Forms.Label()
        Me.LOC_Icon7 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location7 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY7 = New System.Windows.Forms.Label()
        Me.LOC_Price7 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS7 = New System.Windows.Forms.Label()
        Me.SHOP_Icon8 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name8 = New System.Windows.Forms.Label()
        Me.SHOP_Type8 = New System.Windows.Forms.Label()
        Me.SHOP_Price8 = New System.Windows.Forms.Label()
        Me.SHOP_Count8 = New System.Windows.Forms.Label()
        Me.LOC_Icon8 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location8 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY8 = New System.Windows.Forms.Label()
        Me.LOC_Price8 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS8 = New System.Windows.Forms.Label()
        Me.SHOP_Icon9 = New System.Windows.Forms.PictureBox()
        Me.SHOP_Name9 = New System.Windows.Forms.Label()
        Me.SHOP_Type9 = New System.Windows.Forms.Label()
        Me.SHOP_Price9 = New System.Windows.Forms.Label()
        Me.SHOP_Count9 = New System.Windows.Forms.Label()
        Me.LOC_Icon9 = New System.Windows.Forms.PictureBox()
        Me.LOC_Location9 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLY9 = New System.Windows.Forms.Label()
        Me.LOC_Price9 = New System.Windows.Forms.Label()
        Me.LOC_DistanceLS9 = New System.Windows.Forms.Label()
        Me.SB_Shopping = New System.Windows.Forms.VScrollBar()
        Me.SHOP_Highlight = New System.Windows.Forms.Label()
        Me.FRM_Locations = New System.Windows.Forms.Panel()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.SRT_LocLoc = New System.Windows.Forms.Label()
        Me.SRT_LocPrice = New System.Windows.Forms.Label()
        Me.SRT_LocDate = New System.Windows.Forms.Label()
        Me.SRT_LocDistance = New System.Windows.Forms.Label()
        Me.SLOC_Icon1 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location1 = New System.Windows.Forms.Label()
        Me.SLOC_Price1 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY1 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS1 = New System.Windows.Forms.Label()
        Me.SLOC_Icon2 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location2 = New System.Windows.Forms.Label()
        Me.SLOC_Price2 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY2 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS2 = New System.Windows.Forms.Label()
        Me.SLOC_Icon3 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location3 = New System.Windows.Forms.Label()
        Me.SLOC_Price3 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY3 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS3 = New System.Windows.Forms.Label()
        Me.SLOC_Icon4 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location4 = New System.Windows.Forms.Label()
        Me.SLOC_Price4 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY4 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS4 = New System.Windows.Forms.Label()
        Me.SLOC_Icon5 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location5 = New System.Windows.Forms.Label()
        Me.SLOC_Price5 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY5 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS5 = New System.Windows.Forms.Label()
        Me.SLOC_Icon6 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location6 = New System.Windows.Forms.Label()
        Me.SLOC_Price6 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY6 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS6 = New System.Windows.Forms.Label()
        Me.SLOC_Icon7 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location7 = New System.Windows.Forms.Label()
        Me.SLOC_Price7 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY7 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS7 = New System.Windows.Forms.Label()
        Me.SLOC_Icon8 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location8 = New System.Windows.Forms.Label()
        Me.SLOC_Price8 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY8 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS8 = New System.Windows.Forms.Label()
        Me.SLOC_Icon9 = New System.Windows.Forms.PictureBox()
        Me.SLOC_Location9 = New System.Windows.Forms.Label()
        Me.SLOC_Price9 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLY9 = New System.Windows.Forms.Label()
        Me.SLOC_DistanceLS9 = New System.Windows.Forms.Label()
        Me.SB_SLOC = New System.Windows.Forms.VScrollBar()
        Me.SLOC_Highlight = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Shopping_Border = New System.Windows.Forms.Label()
        Me.FRM_Select.SuspendLayout()
        Me.FRM_Shopping.SuspendLayout()
        Me.FRM_Locations.SuspendLayout()
        CType(Me.PIC_Wait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SHOP_Icon9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOC_Icon9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SLOC_Icon9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Control
        '
        Me.BTN_Control.AutoEllipsis = True
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Control.TabIndex = 1
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_info
        '
        Me.Panel_info.AutoEllipsis = True
        Me.Panel_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_info.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_info.ForeColor = System.Drawing.Color.Black
        Me.Panel_info.Location = New System.Drawing.Point(386, 0)
        Me.Panel_info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_info.Name = "Panel_info"
        Me.Panel_info.Size = New System.Drawing.Size(228, 19)
        Me.Panel_info.TabIndex = 2
        Me.Panel_info.Text = "SHOPPING"
        Me.Panel_info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.AutoEllipsis = True
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(883, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Hide.TabIndex = 3
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_AddCommodity
        '
        Me.BTN_AddCommodity.AutoEllipsis = True
        Me.BTN_AddCommodity.BackColor = System.Drawing.Color.Black
        Me.BTN_AddCommodity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_AddCommodity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AddCommodity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_AddCommodity.Location = New System.Drawing.Point(6, 25)
        Me.BTN_AddCommodity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_AddCommodity.Name = "BTN_AddCommodity"
        Me.BTN_AddCommodity.Size = New System.Drawing.Size(200, 24)
        Me.BTN_AddCommodity.TabIndex = 4
        Me.BTN_AddCommodity.Text = "ADD COMMODITY"
        Me.BTN_AddCommodity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_AddOutfitting
        '
        Me.BTN_AddOutfitting.AutoEllipsis = True
        Me.BTN_AddOutfitting.BackColor = System.Drawing.Color.Black
        Me.BTN_AddOutfitting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_AddOutfitting.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AddOutfitting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_AddOutfitting.Location = New System.Drawing.Point(6, 51)
        Me.BTN_AddOutfitting.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_AddOutfitting.Name = "BTN_AddOutfitting"
        Me.BTN_AddOutfitting.Size = New System.Drawing.Size(200, 24)
        Me.BTN_AddOutfitting.TabIndex = 5
        Me.BTN_AddOutfitting.Text = "ADD OUTFITTING"
        Me.BTN_AddOutfitting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_AddShipType
        '
        Me.BTN_AddShipType.AutoEllipsis = True
        Me.BTN_AddShipType.BackColor = System.Drawing.Color.Black
        Me.BTN_AddShipType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_AddShipType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AddShipType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_AddShipType.Location = New System.Drawing.Point(6, 77)
        Me.BTN_AddShipType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_AddShipType.Name = "BTN_AddShipType"
        Me.BTN_AddShipType.Size = New System.Drawing.Size(200, 24)
        Me.BTN_AddShipType.TabIndex = 6
        Me.BTN_AddShipType.Text = "ADD SHIP TYPE"
        Me.BTN_AddShipType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_AddElement
        '
        Me.BTN_AddElement.AutoEllipsis = True
        Me.BTN_AddElement.BackColor = System.Drawing.Color.Black
        Me.BTN_AddElement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_AddElement.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AddElement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_AddElement.Location = New System.Drawing.Point(6, 103)
        Me.BTN_AddElement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_AddElement.Name = "BTN_AddElement"
        Me.BTN_AddElement.Size = New System.Drawing.Size(200, 24)
        Me.BTN_AddElement.TabIndex = 7
        Me.BTN_AddElement.Text = "ADD ELEMENT"
        Me.BTN_AddElement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainLine
        '
        Me.MainLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MainLine.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MainLine.Location = New System.Drawing.Point(6, 129)
        Me.MainLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.MainLine.Name = "MainLine"
        Me.MainLine.Size = New System.Drawing.Size(200, 2)
        Me.MainLine.TabIndex = 8
        '
        'BTN_Sub1
        '
        Me.BTN_Sub1.AutoEllipsis = True
        Me.BTN_Sub1.BackColor = System.Drawing.Color.Black
        Me.BTN_Sub1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Sub1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sub1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Sub1.Location = New System.Drawing.Point(6, 133)
        Me.BTN_Sub1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Sub1.Name = "BTN_Sub1"
        Me.BTN_Sub1.Size = New System.Drawing.Size(200, 24)
        Me.BTN_Sub1.TabIndex = 9
        Me.BTN_Sub1.Text = ""
        Me.BTN_Sub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Sub1.Visible = False
        '
        'BTN_Sub2
        '
        Me.BTN_Sub2.AutoEllipsis = True
        Me.BTN_Sub2.BackColor = System.Drawing.Color.Black
        Me.BTN_Sub2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Sub2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sub2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Sub2.Location = New System.Drawing.Point(6, 159)
        Me.BTN_Sub2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Sub2.Name = "BTN_Sub2"
        Me.BTN_Sub2.Size = New System.Drawing.Size(200, 24)
        Me.BTN_Sub2.TabIndex = 10
        Me.BTN_Sub2.Text = ""
        Me.BTN_Sub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Sub2.Visible = False
        '
        'BTN_Sub3
        '
        Me.BTN_Sub3.AutoEllipsis = True
        Me.BTN_Sub3.BackColor = System.Drawing.Color.Black
        Me.BTN_Sub3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Sub3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sub3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Sub3.Location = New System.Drawing.Point(6, 185)
        Me.BTN_Sub3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Sub3.Name = "BTN_Sub3"
        Me.BTN_Sub3.Size = New System.Drawing.Size(200, 24)
        Me.BTN_Sub3.TabIndex = 11
        Me.BTN_Sub3.Text = ""
        Me.BTN_Sub3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Sub3.Visible = False
        '
        'BTN_Sub4
        '
        Me.BTN_Sub4.AutoEllipsis = True
        Me.BTN_Sub4.BackColor = System.Drawing.Color.Black
        Me.BTN_Sub4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Sub4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Sub4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Sub4.Location = New System.Drawing.Point(6, 211)
        Me.BTN_Sub4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Sub4.Name = "BTN_Sub4"
        Me.BTN_Sub4.Size = New System.Drawing.Size(200, 24)
        Me.BTN_Sub4.TabIndex = 12
        Me.BTN_Sub4.Text = ""
        Me.BTN_Sub4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Sub4.Visible = False
        '
        'SubLine
        '
        Me.SubLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SubLine.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SubLine.Location = New System.Drawing.Point(6, 237)
        Me.SubLine.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SubLine.Name = "SubLine"
        Me.SubLine.Size = New System.Drawing.Size(200, 2)
        Me.SubLine.TabIndex = 13
        Me.SubLine.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(6, 290)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 2)
        Me.Label8.TabIndex = 14
        '
        'BTN_Load
        '
        Me.BTN_Load.AutoEllipsis = True
        Me.BTN_Load.BackColor = System.Drawing.Color.Black
        Me.BTN_Load.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Load.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Load.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Load.Location = New System.Drawing.Point(6, 296)
        Me.BTN_Load.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Load.Name = "BTN_Load"
        Me.BTN_Load.Size = New System.Drawing.Size(200, 24)
        Me.BTN_Load.TabIndex = 15
        Me.BTN_Load.Text = "LOAD SHOPPING LIST"
        Me.BTN_Load.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Save
        '
        Me.BTN_Save.AutoEllipsis = True
        Me.BTN_Save.BackColor = System.Drawing.Color.Black
        Me.BTN_Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Save.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Save.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Save.Location = New System.Drawing.Point(6, 322)
        Me.BTN_Save.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(200, 24)
        Me.BTN_Save.TabIndex = 16
        Me.BTN_Save.Text = "SAVE SHOPPING LIST"
        Me.BTN_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Clear
        '
        Me.BTN_Clear.AutoEllipsis = True
        Me.BTN_Clear.BackColor = System.Drawing.Color.Black
        Me.BTN_Clear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Clear.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Clear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Clear.Location = New System.Drawing.Point(6, 348)
        Me.BTN_Clear.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Clear.Name = "BTN_Clear"
        Me.BTN_Clear.Size = New System.Drawing.Size(200, 24)
        Me.BTN_Clear.TabIndex = 17
        Me.BTN_Clear.Text = "CLEAR SHOPPING LIST"
        Me.BTN_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Update
        '
        Me.BTN_Update.AutoEllipsis = True
        Me.BTN_Update.BackColor = System.Drawing.Color.Black
        Me.BTN_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Update.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Update.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Update.Location = New System.Drawing.Point(6, 374)
        Me.BTN_Update.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Update.Name = "BTN_Update"
        Me.BTN_Update.Size = New System.Drawing.Size(200, 24)
        Me.BTN_Update.TabIndex = 18
        Me.BTN_Update.Text = "UPDATE LOCATIONS"
        Me.BTN_Update.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(6, 400)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 2)
        Me.Label13.TabIndex = 19
        '
        'PIC_Wait
        '
        Me.PIC_Wait.BackColor = System.Drawing.Color.Black
        Me.PIC_Wait.Location = New System.Drawing.Point(208, 374)
        Me.PIC_Wait.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC_Wait.Name = "PIC_Wait"
        Me.PIC_Wait.Size = New System.Drawing.Size(24, 24)
        Me.PIC_Wait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Wait.TabIndex = 20
        Me.PIC_Wait.TabStop = False
        Me.PIC_Wait.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(212, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 493)
        Me.Label1.TabIndex = 21
        '
        'FRM_Select
        '
        Me.FRM_Select.BackColor = System.Drawing.Color.Black
        Me.FRM_Select.Controls.Add(Me.Label6)
        Me.FRM_Select.Controls.Add(Me.ListBox)
        Me.FRM_Select.Controls.Add(Me.Label2)
        Me.FRM_Select.Controls.Add(Me.Label3)
        Me.FRM_Select.Controls.Add(Me.Label4)
        Me.FRM_Select.Controls.Add(Me.Label5)
        Me.FRM_Select.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Select.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Select.Location = New System.Drawing.Point(400, 60)
        Me.FRM_Select.Margin = New System.Windows.Forms.Padding(4)
        Me.FRM_Select.Name = "FRM_Select"
        Me.FRM_Select.Size = New System.Drawing.Size(400, 400)
        Me.FRM_Select.TabIndex = 22
        Me.FRM_Select.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(2, 2)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(396, 24)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "SELECT ITEM"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox
        '
        Me.ListBox.BackColor = System.Drawing.Color.Black
        Me.ListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListBox.FormattingEnabled = True
        Me.ListBox.ItemHeight = 16
        Me.ListBox.Location = New System.Drawing.Point(6, 30)
        Me.ListBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox.Name = "ListBox"
        Me.ListBox.Size = New System.Drawing.Size(388, 356)
        Me.ListBox.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 2)
        Me.Label2.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(0, 398)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(400, 2)
        Me.Label3.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 400)
        Me.Label4.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(398, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 400)
        Me.Label5.TabIndex = 28
        '
        'FRM_Shopping
        '
        Me.FRM_Shopping.BackColor = System.Drawing.Color.Black
        Me.FRM_Shopping.Controls.Add(Me.SRT_Name)
        Me.FRM_Shopping.Controls.Add(Me.SRT_Type)
        Me.FRM_Shopping.Controls.Add(Me.SRT_Price)
        Me.FRM_Shopping.Controls.Add(Me.Label7)
        Me.FRM_Shopping.Controls.Add(Me.SRT_Location)
        Me.FRM_Shopping.Controls.Add(Me.SRT_Distance)
        Me.FRM_Shopping.Controls.Add(Me.TB_ItemCount)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon1)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name1)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type1)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price1)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count1)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon1)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location1)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY1)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price1)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS1)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon2)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name2)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type2)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price2)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count2)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon2)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location2)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY2)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price2)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS2)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon3)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name3)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type3)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price3)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count3)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon3)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location3)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY3)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price3)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS3)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon4)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name4)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type4)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price4)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count4)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon4)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location4)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY4)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price4)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS4)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon5)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name5)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type5)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price5)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count5)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon5)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location5)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY5)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price5)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS5)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon6)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name6)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type6)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price6)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count6)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon6)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location6)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY6)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price6)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS6)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon7)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name7)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type7)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price7)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count7)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon7)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location7)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY7)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price7)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS7)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon8)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name8)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type8)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price8)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count8)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon8)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location8)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY8)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price8)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS8)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Icon9)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Name9)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Type9)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Price9)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Count9)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Icon9)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Location9)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLY9)
        Me.FRM_Shopping.Controls.Add(Me.LOC_Price9)
        Me.FRM_Shopping.Controls.Add(Me.LOC_DistanceLS9)
        Me.FRM_Shopping.Controls.Add(Me.SB_Shopping)
        Me.FRM_Shopping.Controls.Add(Me.SHOP_Highlight)
        Me.FRM_Shopping.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Shopping.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Shopping.Location = New System.Drawing.Point(218, 25)
        Me.FRM_Shopping.Margin = New System.Windows.Forms.Padding(4)
        Me.FRM_Shopping.Name = "FRM_Shopping"
        Me.FRM_Shopping.Size = New System.Drawing.Size(776, 486)
        Me.FRM_Shopping.TabIndex = 29
        '
        'SRT_Name
        '
        Me.SRT_Name.BackColor = System.Drawing.Color.Black
        Me.SRT_Name.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Name.ForeColor = System.Drawing.Color.White
        Me.SRT_Name.Location = New System.Drawing.Point(0, 0)
        Me.SRT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Name.Name = "SRT_Name"
        Me.SRT_Name.Size = New System.Drawing.Size(330, 22)
        Me.SRT_Name.TabIndex = 30
        Me.SRT_Name.Text = "ITEM NAME"
        Me.SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Type
        '
        Me.SRT_Type.BackColor = System.Drawing.Color.Black
        Me.SRT_Type.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Type.ForeColor = System.Drawing.Color.White
        Me.SRT_Type.Location = New System.Drawing.Point(332, 0)
        Me.SRT_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Type.Name = "SRT_Type"
        Me.SRT_Type.Size = New System.Drawing.Size(150, 22)
        Me.SRT_Type.TabIndex = 31
        Me.SRT_Type.Text = "ITEM TYPE"
        Me.SRT_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Price
        '
        Me.SRT_Price.BackColor = System.Drawing.Color.Black
        Me.SRT_Price.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Price.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Price.ForeColor = System.Drawing.Color.White
        Me.SRT_Price.Location = New System.Drawing.Point(484, 0)
        Me.SRT_Price.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Price.Name = "SRT_Price"
        Me.SRT_Price.Size = New System.Drawing.Size(140, 22)
        Me.SRT_Price.TabIndex = 32
        Me.SRT_Price.Text = "ITEM PRICE"
        Me.SRT_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(626, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 22)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "QTY"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Location
        '
        Me.SRT_Location.BackColor = System.Drawing.Color.Black
        Me.SRT_Location.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Location.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Location.ForeColor = System.Drawing.Color.White
        Me.SRT_Location.Location = New System.Drawing.Point(0, 24)
        Me.SRT_Location.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Location.Name = "SRT_Location"
        Me.SRT_Location.Size = New System.Drawing.Size(330, 22)
        Me.SRT_Location.TabIndex = 34
        Me.SRT_Location.Text = "ITEM LOCATION"
        Me.SRT_Location.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Distance
        '
        Me.SRT_Distance.BackColor = System.Drawing.Color.Black
        Me.SRT_Distance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Distance.ForeColor = System.Drawing.Color.White
        Me.SRT_Distance.Location = New System.Drawing.Point(332, 24)
        Me.SRT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Distance.Name = "SRT_Distance"
        Me.SRT_Distance.Size = New System.Drawing.Size(150, 22)
        Me.SRT_Distance.TabIndex = 35
        Me.SRT_Distance.Text = "ITEM DISTANCE"
        Me.SRT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_ItemCount
        '
        Me.TB_ItemCount.BackColor = System.Drawing.Color.Black
        Me.TB_ItemCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_ItemCount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_ItemCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TB_ItemCount.Location = New System.Drawing.Point(626, 50)
        Me.TB_ItemCount.Margin = New System.Windows.Forms.Padding(4)
        Me.TB_ItemCount.Name = "TB_ItemCount"
        Me.TB_ItemCount.Size = New System.Drawing.Size(126, 22)
        Me.TB_ItemCount.TabIndex = 36
        Me.TB_ItemCount.Visible = False
        '
        'SHOP_Icon1
        '
        Me.SHOP_Icon1.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon1.Location = New System.Drawing.Point(0, 50)
        Me.SHOP_Icon1.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon1.Name = "SHOP_Icon1"
        Me.SHOP_Icon1.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon1.TabIndex = 37
        Me.SHOP_Icon1.TabStop = False
        '
        'SHOP_Name1
        '
        Me.SHOP_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name1.Location = New System.Drawing.Point(32, 50)
        Me.SHOP_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name1.Name = "SHOP_Name1"
        Me.SHOP_Name1.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name1.TabIndex = 38
        Me.SHOP_Name1.Text = ""
        Me.SHOP_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type1
        '
        Me.SHOP_Type1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type1.Location = New System.Drawing.Point(332, 50)
        Me.SHOP_Type1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type1.Name = "SHOP_Type1"
        Me.SHOP_Type1.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type1.TabIndex = 39
        Me.SHOP_Type1.Text = ""
        Me.SHOP_Type1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price1
        '
        Me.SHOP_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price1.Location = New System.Drawing.Point(484, 50)
        Me.SHOP_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price1.Name = "SHOP_Price1"
        Me.SHOP_Price1.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price1.TabIndex = 40
        Me.SHOP_Price1.Text = ""
        Me.SHOP_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count1
        '
        Me.SHOP_Count1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count1.Location = New System.Drawing.Point(626, 50)
        Me.SHOP_Count1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count1.Name = "SHOP_Count1"
        Me.SHOP_Count1.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count1.TabIndex = 41
        Me.SHOP_Count1.Text = ""
        Me.SHOP_Count1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon1
        '
        Me.LOC_Icon1.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon1.Location = New System.Drawing.Point(0, 73)
        Me.LOC_Icon1.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon1.Name = "LOC_Icon1"
        Me.LOC_Icon1.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon1.TabIndex = 42
        Me.LOC_Icon1.TabStop = False
        '
        'LOC_Location1
        '
        Me.LOC_Location1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location1.Location = New System.Drawing.Point(32, 73)
        Me.LOC_Location1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location1.Name = "LOC_Location1"
        Me.LOC_Location1.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location1.TabIndex = 43
        Me.LOC_Location1.Text = ""
        Me.LOC_Location1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY1
        '
        Me.LOC_DistanceLY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY1.Location = New System.Drawing.Point(332, 73)
        Me.LOC_DistanceLY1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY1.Name = "LOC_DistanceLY1"
        Me.LOC_DistanceLY1.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY1.TabIndex = 44
        Me.LOC_DistanceLY1.Text = ""
        Me.LOC_DistanceLY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price1
        '
        Me.LOC_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price1.Location = New System.Drawing.Point(484, 73)
        Me.LOC_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price1.Name = "LOC_Price1"
        Me.LOC_Price1.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price1.TabIndex = 45
        Me.LOC_Price1.Text = ""
        Me.LOC_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS1
        '
        Me.LOC_DistanceLS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS1.Location = New System.Drawing.Point(626, 73)
        Me.LOC_DistanceLS1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS1.Name = "LOC_DistanceLS1"
        Me.LOC_DistanceLS1.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS1.TabIndex = 46
        Me.LOC_DistanceLS1.Text = ""
        Me.LOC_DistanceLS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Icon2
        '
        Me.SHOP_Icon2.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon2.Location = New System.Drawing.Point(0, 98)
        Me.SHOP_Icon2.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon2.Name = "SHOP_Icon2"
        Me.SHOP_Icon2.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon2.TabIndex = 47
        Me.SHOP_Icon2.TabStop = False
        '
        'SHOP_Name2
        '
        Me.SHOP_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name2.Location = New System.Drawing.Point(32, 98)
        Me.SHOP_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name2.Name = "SHOP_Name2"
        Me.SHOP_Name2.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name2.TabIndex = 48
        Me.SHOP_Name2.Text = ""
        Me.SHOP_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type2
        '
        Me.SHOP_Type2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type2.Location = New System.Drawing.Point(332, 98)
        Me.SHOP_Type2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type2.Name = "SHOP_Type2"
        Me.SHOP_Type2.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type2.TabIndex = 49
        Me.SHOP_Type2.Text = ""
        Me.SHOP_Type2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price2
        '
        Me.SHOP_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price2.Location = New System.Drawing.Point(484, 98)
        Me.SHOP_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price2.Name = "SHOP_Price2"
        Me.SHOP_Price2.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price2.TabIndex = 50
        Me.SHOP_Price2.Text = ""
        Me.SHOP_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count2
        '
        Me.SHOP_Count2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count2.Location = New System.Drawing.Point(626, 98)
        Me.SHOP_Count2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count2.Name = "SHOP_Count2"
        Me.SHOP_Count2.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count2.TabIndex = 51
        Me.SHOP_Count2.Text = ""
        Me.SHOP_Count2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon2
        '
        Me.LOC_Icon2.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon2.Location = New System.Drawing.Point(0, 121)
        Me.LOC_Icon2.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon2.Name = "LOC_Icon2"
        Me.LOC_Icon2.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon2.TabIndex = 52
        Me.LOC_Icon2.TabStop = False
        '
        'LOC_Location2
        '
        Me.LOC_Location2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location2.Location = New System.Drawing.Point(32, 121)
        Me.LOC_Location2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location2.Name = "LOC_Location2"
        Me.LOC_Location2.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location2.TabIndex = 53
        Me.LOC_Location2.Text = ""
        Me.LOC_Location2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY2
        '
        Me.LOC_DistanceLY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY2.Location = New System.Drawing.Point(332, 121)
        Me.LOC_DistanceLY2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY2.Name = "LOC_DistanceLY2"
        Me.LOC_DistanceLY2.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY2.TabIndex = 54
        Me.LOC_DistanceLY2.Text = ""
        Me.LOC_DistanceLY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price2
        '
        Me.LOC_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price2.Location = New System.Drawing.Point(484, 121)
        Me.LOC_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price2.Name = "LOC_Price2"
        Me.LOC_Price2.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price2.TabIndex = 55
        Me.LOC_Price2.Text = ""
        Me.LOC_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS2
        '
        Me.LOC_DistanceLS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS2.Location = New System.Drawing.Point(626, 121)
        Me.LOC_DistanceLS2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS2.Name = "LOC_DistanceLS2"
        Me.LOC_DistanceLS2.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS2.TabIndex = 56
        Me.LOC_DistanceLS2.Text = ""
        Me.LOC_DistanceLS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Icon3
        '
        Me.SHOP_Icon3.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon3.Location = New System.Drawing.Point(0, 146)
        Me.SHOP_Icon3.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon3.Name = "SHOP_Icon3"
        Me.SHOP_Icon3.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon3.TabIndex = 57
        Me.SHOP_Icon3.TabStop = False
        '
        'SHOP_Name3
        '
        Me.SHOP_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name3.Location = New System.Drawing.Point(32, 146)
        Me.SHOP_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name3.Name = "SHOP_Name3"
        Me.SHOP_Name3.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name3.TabIndex = 58
        Me.SHOP_Name3.Text = ""
        Me.SHOP_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type3
        '
        Me.SHOP_Type3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type3.Location = New System.Drawing.Point(332, 146)
        Me.SHOP_Type3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type3.Name = "SHOP_Type3"
        Me.SHOP_Type3.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type3.TabIndex = 59
        Me.SHOP_Type3.Text = ""
        Me.SHOP_Type3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price3
        '
        Me.SHOP_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price3.Location = New System.Drawing.Point(484, 146)
        Me.SHOP_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price3.Name = "SHOP_Price3"
        Me.SHOP_Price3.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price3.TabIndex = 60
        Me.SHOP_Price3.Text = ""
        Me.SHOP_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count3
        '
        Me.SHOP_Count3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count3.Location = New System.Drawing.Point(626, 146)
        Me.SHOP_Count3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count3.Name = "SHOP_Count3"
        Me.SHOP_Count3.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count3.TabIndex = 61
        Me.SHOP_Count3.Text = ""
        Me.SHOP_Count3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon3
        '
        Me.LOC_Icon3.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon3.Location = New System.Drawing.Point(0, 169)
        Me.LOC_Icon3.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon3.Name = "LOC_Icon3"
        Me.LOC_Icon3.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon3.TabIndex = 62
        Me.LOC_Icon3.TabStop = False
        '
        'LOC_Location3
        '
        Me.LOC_Location3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location3.Location = New System.Drawing.Point(32, 169)
        Me.LOC_Location3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location3.Name = "LOC_Location3"
        Me.LOC_Location3.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location3.TabIndex = 63
        Me.LOC_Location3.Text = ""
        Me.LOC_Location3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY3
        '
        Me.LOC_DistanceLY3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY3.Location = New System.Drawing.Point(332, 169)
        Me.LOC_DistanceLY3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY3.Name = "LOC_DistanceLY3"
        Me.LOC_DistanceLY3.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY3.TabIndex = 64
        Me.LOC_DistanceLY3.Text = ""
        Me.LOC_DistanceLY3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price3
        '
        Me.LOC_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price3.Location = New System.Drawing.Point(484, 169)
        Me.LOC_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price3.Name = "LOC_Price3"
        Me.LOC_Price3.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price3.TabIndex = 65
        Me.LOC_Price3.Text = ""
        Me.LOC_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS3
        '
        Me.LOC_DistanceLS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS3.Location = New System.Drawing.Point(626, 169)
        Me.LOC_DistanceLS3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS3.Name = "LOC_DistanceLS3"
        Me.LOC_DistanceLS3.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS3.TabIndex = 66
        Me.LOC_DistanceLS3.Text = ""
        Me.LOC_DistanceLS3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Icon4
        '
        Me.SHOP_Icon4.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon4.Location = New System.Drawing.Point(0, 194)
        Me.SHOP_Icon4.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon4.Name = "SHOP_Icon4"
        Me.SHOP_Icon4.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon4.TabIndex = 67
        Me.SHOP_Icon4.TabStop = False
        '
        'SHOP_Name4
        '
        Me.SHOP_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name4.Location = New System.Drawing.Point(32, 194)
        Me.SHOP_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name4.Name = "SHOP_Name4"
        Me.SHOP_Name4.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name4.TabIndex = 68
        Me.SHOP_Name4.Text = ""
        Me.SHOP_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type4
        '
        Me.SHOP_Type4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type4.Location = New System.Drawing.Point(332, 194)
        Me.SHOP_Type4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type4.Name = "SHOP_Type4"
        Me.SHOP_Type4.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type4.TabIndex = 69
        Me.SHOP_Type4.Text = ""
        Me.SHOP_Type4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price4
        '
        Me.SHOP_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price4.Location = New System.Drawing.Point(484, 194)
        Me.SHOP_Price4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price4.Name = "SHOP_Price4"
        Me.SHOP_Price4.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price4.TabIndex = 70
        Me.SHOP_Price4.Text = ""
        Me.SHOP_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count4
        '
        Me.SHOP_Count4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count4.Location = New System.Drawing.Point(626, 194)
        Me.SHOP_Count4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count4.Name = "SHOP_Count4"
        Me.SHOP_Count4.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count4.TabIndex = 71
        Me.SHOP_Count4.Text = ""
        Me.SHOP_Count4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon4
        '
        Me.LOC_Icon4.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon4.Location = New System.Drawing.Point(0, 217)
        Me.LOC_Icon4.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon4.Name = "LOC_Icon4"
        Me.LOC_Icon4.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon4.TabIndex = 72
        Me.LOC_Icon4.TabStop = False
        '
        'LOC_Location4
        '
        Me.LOC_Location4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location4.Location = New System.Drawing.Point(32, 217)
        Me.LOC_Location4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location4.Name = "LOC_Location4"
        Me.LOC_Location4.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location4.TabIndex = 73
        Me.LOC_Location4.Text = ""
        Me.LOC_Location4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY4
        '
        Me.LOC_DistanceLY4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY4.Location = New System.Drawing.Point(332, 217)
        Me.LOC_DistanceLY4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY4.Name = "LOC_DistanceLY4"
        Me.LOC_DistanceLY4.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY4.TabIndex = 74
        Me.LOC_DistanceLY4.Text = ""
        Me.LOC_DistanceLY4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price4
        '
        Me.LOC_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price4.Location = New System.Drawing.Point(484, 217)
        Me.LOC_Price4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price4.Name = "LOC_Price4"
        Me.LOC_Price4.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price4.TabIndex = 75
        Me.LOC_Price4.Text = ""
        Me.LOC_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS4
        '
        Me.LOC_DistanceLS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS4.Location = New System.Drawing.Point(626, 217)
        Me.LOC_DistanceLS4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS4.Name = "LOC_DistanceLS4"
        Me.LOC_DistanceLS4.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS4.TabIndex = 76
        Me.LOC_DistanceLS4.Text = ""
        Me.LOC_DistanceLS4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Icon5
        '
        Me.SHOP_Icon5.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon5.Location = New System.Drawing.Point(0, 242)
        Me.SHOP_Icon5.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon5.Name = "SHOP_Icon5"
        Me.SHOP_Icon5.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon5.TabIndex = 77
        Me.SHOP_Icon5.TabStop = False
        '
        'SHOP_Name5
        '
        Me.SHOP_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name5.Location = New System.Drawing.Point(32, 242)
        Me.SHOP_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name5.Name = "SHOP_Name5"
        Me.SHOP_Name5.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name5.TabIndex = 78
        Me.SHOP_Name5.Text = ""
        Me.SHOP_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type5
        '
        Me.SHOP_Type5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type5.Location = New System.Drawing.Point(332, 242)
        Me.SHOP_Type5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type5.Name = "SHOP_Type5"
        Me.SHOP_Type5.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type5.TabIndex = 79
        Me.SHOP_Type5.Text = ""
        Me.SHOP_Type5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price5
        '
        Me.SHOP_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price5.Location = New System.Drawing.Point(484, 242)
        Me.SHOP_Price5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price5.Name = "SHOP_Price5"
        Me.SHOP_Price5.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price5.TabIndex = 80
        Me.SHOP_Price5.Text = ""
        Me.SHOP_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count5
        '
        Me.SHOP_Count5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count5.Location = New System.Drawing.Point(626, 242)
        Me.SHOP_Count5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count5.Name = "SHOP_Count5"
        Me.SHOP_Count5.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count5.TabIndex = 81
        Me.SHOP_Count5.Text = ""
        Me.SHOP_Count5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon5
        '
        Me.LOC_Icon5.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon5.Location = New System.Drawing.Point(0, 265)
        Me.LOC_Icon5.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon5.Name = "LOC_Icon5"
        Me.LOC_Icon5.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon5.TabIndex = 82
        Me.LOC_Icon5.TabStop = False
        '
        'LOC_Location5
        '
        Me.LOC_Location5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location5.Location = New System.Drawing.Point(32, 265)
        Me.LOC_Location5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location5.Name = "LOC_Location5"
        Me.LOC_Location5.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location5.TabIndex = 83
        Me.LOC_Location5.Text = ""
        Me.LOC_Location5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY5
        '
        Me.LOC_DistanceLY5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY5.Location = New System.Drawing.Point(332, 265)
        Me.LOC_DistanceLY5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY5.Name = "LOC_DistanceLY5"
        Me.LOC_DistanceLY5.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY5.TabIndex = 84
        Me.LOC_DistanceLY5.Text = ""
        Me.LOC_DistanceLY5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price5
        '
        Me.LOC_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price5.Location = New System.Drawing.Point(484, 265)
        Me.LOC_Price5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price5.Name = "LOC_Price5"
        Me.LOC_Price5.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price5.TabIndex = 85
        Me.LOC_Price5.Text = ""
        Me.LOC_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS5
        '
        Me.LOC_DistanceLS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS5.Location = New System.Drawing.Point(626, 265)
        Me.LOC_DistanceLS5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS5.Name = "LOC_DistanceLS5"
        Me.LOC_DistanceLS5.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS5.TabIndex = 86
        Me.LOC_DistanceLS5.Text = ""
        Me.LOC_DistanceLS5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Icon6
        '
        Me.SHOP_Icon6.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon6.Location = New System.Drawing.Point(0, 290)
        Me.SHOP_Icon6.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon6.Name = "SHOP_Icon6"
        Me.SHOP_Icon6.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon6.TabIndex = 87
        Me.SHOP_Icon6.TabStop = False
        '
        'SHOP_Name6
        '
        Me.SHOP_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name6.Location = New System.Drawing.Point(32, 290)
        Me.SHOP_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name6.Name = "SHOP_Name6"
        Me.SHOP_Name6.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name6.TabIndex = 88
        Me.SHOP_Name6.Text = ""
        Me.SHOP_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type6
        '
        Me.SHOP_Type6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type6.Location = New System.Drawing.Point(332, 290)
        Me.SHOP_Type6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type6.Name = "SHOP_Type6"
        Me.SHOP_Type6.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type6.TabIndex = 89
        Me.SHOP_Type6.Text = ""
        Me.SHOP_Type6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price6
        '
        Me.SHOP_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price6.Location = New System.Drawing.Point(484, 290)
        Me.SHOP_Price6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price6.Name = "SHOP_Price6"
        Me.SHOP_Price6.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price6.TabIndex = 90
        Me.SHOP_Price6.Text = ""
        Me.SHOP_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count6
        '
        Me.SHOP_Count6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count6.Location = New System.Drawing.Point(626, 290)
        Me.SHOP_Count6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count6.Name = "SHOP_Count6"
        Me.SHOP_Count6.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count6.TabIndex = 91
        Me.SHOP_Count6.Text = ""
        Me.SHOP_Count6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon6
        '
        Me.LOC_Icon6.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon6.Location = New System.Drawing.Point(0, 313)
        Me.LOC_Icon6.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon6.Name = "LOC_Icon6"
        Me.LOC_Icon6.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon6.TabIndex = 92
        Me.LOC_Icon6.TabStop = False
        '
        'LOC_Location6
        '
        Me.LOC_Location6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location6.Location = New System.Drawing.Point(32, 313)
        Me.LOC_Location6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location6.Name = "LOC_Location6"
        Me.LOC_Location6.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location6.TabIndex = 93
        Me.LOC_Location6.Text = ""
        Me.LOC_Location6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY6
        '
        Me.LOC_DistanceLY6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY6.Location = New System.Drawing.Point(332, 313)
        Me.LOC_DistanceLY6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY6.Name = "LOC_DistanceLY6"
        Me.LOC_DistanceLY6.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY6.TabIndex = 94
        Me.LOC_DistanceLY6.Text = ""
        Me.LOC_DistanceLY6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price6
        '
        Me.LOC_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price6.Location = New System.Drawing.Point(484, 313)
        Me.LOC_Price6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price6.Name = "LOC_Price6"
        Me.LOC_Price6.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price6.TabIndex = 95
        Me.LOC_Price6.Text = ""
        Me.LOC_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS6
        '
        Me.LOC_DistanceLS6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS6.Location = New System.Drawing.Point(626, 313)
        Me.LOC_DistanceLS6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS6.Name = "LOC_DistanceLS6"
        Me.LOC_DistanceLS6.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS6.TabIndex = 96
        Me.LOC_DistanceLS6.Text = ""
        Me.LOC_DistanceLS6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Icon7
        '
        Me.SHOP_Icon7.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon7.Location = New System.Drawing.Point(0, 338)
        Me.SHOP_Icon7.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon7.Name = "SHOP_Icon7"
        Me.SHOP_Icon7.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon7.TabIndex = 97
        Me.SHOP_Icon7.TabStop = False
        '
        'SHOP_Name7
        '
        Me.SHOP_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name7.Location = New System.Drawing.Point(32, 338)
        Me.SHOP_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name7.Name = "SHOP_Name7"
        Me.SHOP_Name7.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name7.TabIndex = 98
        Me.SHOP_Name7.Text = ""
        Me.SHOP_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type7
        '
        Me.SHOP_Type7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type7.Location = New System.Drawing.Point(332, 338)
        Me.SHOP_Type7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type7.Name = "SHOP_Type7"
        Me.SHOP_Type7.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type7.TabIndex = 99
        Me.SHOP_Type7.Text = ""
        Me.SHOP_Type7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price7
        '
        Me.SHOP_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price7.Location = New System.Drawing.Point(484, 338)
        Me.SHOP_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price7.Name = "SHOP_Price7"
        Me.SHOP_Price7.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price7.TabIndex = 100
        Me.SHOP_Price7.Text = ""
        Me.SHOP_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count7
        '
        Me.SHOP_Count7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count7.Location = New System.Drawing.Point(626, 338)
        Me.SHOP_Count7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count7.Name = "SHOP_Count7"
        Me.SHOP_Count7.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count7.TabIndex = 101
        Me.SHOP_Count7.Text = ""
        Me.SHOP_Count7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon7
        '
        Me.LOC_Icon7.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon7.Location = New System.Drawing.Point(0, 361)
        Me.LOC_Icon7.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon7.Name = "LOC_Icon7"
        Me.LOC_Icon7.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon7.TabIndex = 102
        Me.LOC_Icon7.TabStop = False
        '
        'LOC_Location7
        '
        Me.LOC_Location7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location7.Location = New System.Drawing.Point(32, 361)
        Me.LOC_Location7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location7.Name = "LOC_Location7"
        Me.LOC_Location7.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location7.TabIndex = 103
        Me.LOC_Location7.Text = ""
        Me.LOC_Location7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY7
        '
        Me.LOC_DistanceLY7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY7.Location = New System.Drawing.Point(332, 361)
        Me.LOC_DistanceLY7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY7.Name = "LOC_DistanceLY7"
        Me.LOC_DistanceLY7.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY7.TabIndex = 104
        Me.LOC_DistanceLY7.Text = ""
        Me.LOC_DistanceLY7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price7
        '
        Me.LOC_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price7.Location = New System.Drawing.Point(484, 361)
        Me.LOC_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price7.Name = "LOC_Price7"
        Me.LOC_Price7.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price7.TabIndex = 105
        Me.LOC_Price7.Text = ""
        Me.LOC_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS7
        '
        Me.LOC_DistanceLS7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS7.Location = New System.Drawing.Point(626, 361)
        Me.LOC_DistanceLS7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS7.Name = "LOC_DistanceLS7"
        Me.LOC_DistanceLS7.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS7.TabIndex = 106
        Me.LOC_DistanceLS7.Text = ""
        Me.LOC_DistanceLS7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Icon8
        '
        Me.SHOP_Icon8.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon8.Location = New System.Drawing.Point(0, 386)
        Me.SHOP_Icon8.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon8.Name = "SHOP_Icon8"
        Me.SHOP_Icon8.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon8.TabIndex = 107
        Me.SHOP_Icon8.TabStop = False
        '
        'SHOP_Name8
        '
        Me.SHOP_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name8.Location = New System.Drawing.Point(32, 386)
        Me.SHOP_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name8.Name = "SHOP_Name8"
        Me.SHOP_Name8.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name8.TabIndex = 108
        Me.SHOP_Name8.Text = ""
        Me.SHOP_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type8
        '
        Me.SHOP_Type8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type8.Location = New System.Drawing.Point(332, 386)
        Me.SHOP_Type8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type8.Name = "SHOP_Type8"
        Me.SHOP_Type8.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type8.TabIndex = 109
        Me.SHOP_Type8.Text = ""
        Me.SHOP_Type8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price8
        '
        Me.SHOP_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price8.Location = New System.Drawing.Point(484, 386)
        Me.SHOP_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price8.Name = "SHOP_Price8"
        Me.SHOP_Price8.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price8.TabIndex = 110
        Me.SHOP_Price8.Text = ""
        Me.SHOP_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count8
        '
        Me.SHOP_Count8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count8.Location = New System.Drawing.Point(626, 386)
        Me.SHOP_Count8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count8.Name = "SHOP_Count8"
        Me.SHOP_Count8.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count8.TabIndex = 111
        Me.SHOP_Count8.Text = ""
        Me.SHOP_Count8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon8
        '
        Me.LOC_Icon8.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon8.Location = New System.Drawing.Point(0, 409)
        Me.LOC_Icon8.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon8.Name = "LOC_Icon8"
        Me.LOC_Icon8.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon8.TabIndex = 112
        Me.LOC_Icon8.TabStop = False
        '
        'LOC_Location8
        '
        Me.LOC_Location8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location8.Location = New System.Drawing.Point(32, 409)
        Me.LOC_Location8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location8.Name = "LOC_Location8"
        Me.LOC_Location8.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location8.TabIndex = 113
        Me.LOC_Location8.Text = ""
        Me.LOC_Location8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY8
        '
        Me.LOC_DistanceLY8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY8.Location = New System.Drawing.Point(332, 409)
        Me.LOC_DistanceLY8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY8.Name = "LOC_DistanceLY8"
        Me.LOC_DistanceLY8.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY8.TabIndex = 114
        Me.LOC_DistanceLY8.Text = ""
        Me.LOC_DistanceLY8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price8
        '
        Me.LOC_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price8.Location = New System.Drawing.Point(484, 409)
        Me.LOC_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price8.Name = "LOC_Price8"
        Me.LOC_Price8.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price8.TabIndex = 115
        Me.LOC_Price8.Text = ""
        Me.LOC_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS8
        '
        Me.LOC_DistanceLS8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS8.Location = New System.Drawing.Point(626, 409)
        Me.LOC_DistanceLS8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS8.Name = "LOC_DistanceLS8"
        Me.LOC_DistanceLS8.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS8.TabIndex = 116
        Me.LOC_DistanceLS8.Text = ""
        Me.LOC_DistanceLS8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Icon9
        '
        Me.SHOP_Icon9.BackColor = System.Drawing.Color.Black
        Me.SHOP_Icon9.Location = New System.Drawing.Point(0, 434)
        Me.SHOP_Icon9.Margin = New System.Windows.Forms.Padding(4)
        Me.SHOP_Icon9.Name = "SHOP_Icon9"
        Me.SHOP_Icon9.Size = New System.Drawing.Size(30, 22)
        Me.SHOP_Icon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SHOP_Icon9.TabIndex = 117
        Me.SHOP_Icon9.TabStop = False
        '
        'SHOP_Name9
        '
        Me.SHOP_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Name9.Location = New System.Drawing.Point(32, 434)
        Me.SHOP_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Name9.Name = "SHOP_Name9"
        Me.SHOP_Name9.Size = New System.Drawing.Size(298, 22)
        Me.SHOP_Name9.TabIndex = 118
        Me.SHOP_Name9.Text = ""
        Me.SHOP_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHOP_Type9
        '
        Me.SHOP_Type9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Type9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Type9.Location = New System.Drawing.Point(332, 434)
        Me.SHOP_Type9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Type9.Name = "SHOP_Type9"
        Me.SHOP_Type9.Size = New System.Drawing.Size(150, 22)
        Me.SHOP_Type9.TabIndex = 119
        Me.SHOP_Type9.Text = ""
        Me.SHOP_Type9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SHOP_Price9
        '
        Me.SHOP_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Price9.Location = New System.Drawing.Point(484, 434)
        Me.SHOP_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Price9.Name = "SHOP_Price9"
        Me.SHOP_Price9.Size = New System.Drawing.Size(140, 22)
        Me.SHOP_Price9.TabIndex = 120
        Me.SHOP_Price9.Text = ""
        Me.SHOP_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SHOP_Count9
        '
        Me.SHOP_Count9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Count9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Count9.Location = New System.Drawing.Point(626, 434)
        Me.SHOP_Count9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Count9.Name = "SHOP_Count9"
        Me.SHOP_Count9.Size = New System.Drawing.Size(126, 22)
        Me.SHOP_Count9.TabIndex = 121
        Me.SHOP_Count9.Text = ""
        Me.SHOP_Count9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Icon9
        '
        Me.LOC_Icon9.BackColor = System.Drawing.Color.Black
        Me.LOC_Icon9.Location = New System.Drawing.Point(0, 457)
        Me.LOC_Icon9.Margin = New System.Windows.Forms.Padding(4)
        Me.LOC_Icon9.Name = "LOC_Icon9"
        Me.LOC_Icon9.Size = New System.Drawing.Size(30, 22)
        Me.LOC_Icon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LOC_Icon9.TabIndex = 122
        Me.LOC_Icon9.TabStop = False
        '
        'LOC_Location9
        '
        Me.LOC_Location9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Location9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Location9.Location = New System.Drawing.Point(32, 457)
        Me.LOC_Location9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Location9.Name = "LOC_Location9"
        Me.LOC_Location9.Size = New System.Drawing.Size(298, 22)
        Me.LOC_Location9.TabIndex = 123
        Me.LOC_Location9.Text = ""
        Me.LOC_Location9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LOC_DistanceLY9
        '
        Me.LOC_DistanceLY9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLY9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLY9.Location = New System.Drawing.Point(332, 457)
        Me.LOC_DistanceLY9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLY9.Name = "LOC_DistanceLY9"
        Me.LOC_DistanceLY9.Size = New System.Drawing.Size(150, 22)
        Me.LOC_DistanceLY9.TabIndex = 124
        Me.LOC_DistanceLY9.Text = ""
        Me.LOC_DistanceLY9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_Price9
        '
        Me.LOC_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_Price9.Location = New System.Drawing.Point(484, 457)
        Me.LOC_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_Price9.Name = "LOC_Price9"
        Me.LOC_Price9.Size = New System.Drawing.Size(140, 22)
        Me.LOC_Price9.TabIndex = 125
        Me.LOC_Price9.Text = ""
        Me.LOC_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LOC_DistanceLS9
        '
        Me.LOC_DistanceLS9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOC_DistanceLS9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LOC_DistanceLS9.Location = New System.Drawing.Point(626, 457)
        Me.LOC_DistanceLS9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LOC_DistanceLS9.Name = "LOC_DistanceLS9"
        Me.LOC_DistanceLS9.Size = New System.Drawing.Size(126, 22)
        Me.LOC_DistanceLS9.TabIndex = 126
        Me.LOC_DistanceLS9.Text = ""
        Me.LOC_DistanceLS9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SB_Shopping
        '
        Me.SB_Shopping.LargeChange = 1
        Me.SB_Shopping.Maximum = 0
        Me.SB_Shopping.Location = New System.Drawing.Point(756, 50)
        Me.SB_Shopping.Margin = New System.Windows.Forms.Padding(4)
        Me.SB_Shopping.Name = "SB_Shopping"
        Me.SB_Shopping.Size = New System.Drawing.Size(20, 429)
        Me.SB_Shopping.TabIndex = 127
        '
        'SHOP_Highlight
        '
        Me.SHOP_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SHOP_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SHOP_Highlight.Location = New System.Drawing.Point(-2, 48)
        Me.SHOP_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SHOP_Highlight.Name = "SHOP_Highlight"
        Me.SHOP_Highlight.Size = New System.Drawing.Size(756, 49)
        Me.SHOP_Highlight.TabIndex = 128
        Me.SHOP_Highlight.Visible = False
        '
        'FRM_Locations
        '
        Me.FRM_Locations.BackColor = System.Drawing.Color.Black
        Me.FRM_Locations.Controls.Add(Me.Label118)
        Me.FRM_Locations.Controls.Add(Me.SRT_LocLoc)
        Me.FRM_Locations.Controls.Add(Me.SRT_LocPrice)
        Me.FRM_Locations.Controls.Add(Me.SRT_LocDate)
        Me.FRM_Locations.Controls.Add(Me.SRT_LocDistance)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon1)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location1)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price1)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY1)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS1)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon2)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location2)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price2)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY2)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS2)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon3)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location3)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price3)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY3)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS3)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon4)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location4)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price4)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY4)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS4)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon5)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location5)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price5)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY5)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS5)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon6)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location6)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price6)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY6)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS6)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon7)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location7)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price7)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY7)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS7)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon8)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location8)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price8)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY8)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS8)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Icon9)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Location9)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Price9)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLY9)
        Me.FRM_Locations.Controls.Add(Me.SLOC_DistanceLS9)
        Me.FRM_Locations.Controls.Add(Me.SB_SLOC)
        Me.FRM_Locations.Controls.Add(Me.SLOC_Highlight)
        Me.FRM_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Locations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Locations.Location = New System.Drawing.Point(218, 25)
        Me.FRM_Locations.Margin = New System.Windows.Forms.Padding(4)
        Me.FRM_Locations.Name = "FRM_Locations"
        Me.FRM_Locations.Size = New System.Drawing.Size(776, 486)
        Me.FRM_Locations.TabIndex = 129
        Me.FRM_Locations.Visible = False
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label118.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(0, 0)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(776, 22)
        Me.Label118.TabIndex = 130
        Me.Label118.Text = "ITEM LOCATIONS"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SRT_LocLoc
        '
        Me.SRT_LocLoc.BackColor = System.Drawing.Color.Black
        Me.SRT_LocLoc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_LocLoc.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_LocLoc.ForeColor = System.Drawing.Color.White
        Me.SRT_LocLoc.Location = New System.Drawing.Point(0, 24)
        Me.SRT_LocLoc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_LocLoc.Name = "SRT_LocLoc"
        Me.SRT_LocLoc.Size = New System.Drawing.Size(332, 22)
        Me.SRT_LocLoc.TabIndex = 131
        Me.SRT_LocLoc.Text = "ITEM LOCATION"
        Me.SRT_LocLoc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_LocPrice
        '
        Me.SRT_LocPrice.BackColor = System.Drawing.Color.Black
        Me.SRT_LocPrice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_LocPrice.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_LocPrice.ForeColor = System.Drawing.Color.White
        Me.SRT_LocPrice.Location = New System.Drawing.Point(334, 24)
        Me.SRT_LocPrice.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_LocPrice.Name = "SRT_LocPrice"
        Me.SRT_LocPrice.Size = New System.Drawing.Size(108, 22)
        Me.SRT_LocPrice.TabIndex = 132
        Me.SRT_LocPrice.Text = "ITEM PRICE"
        Me.SRT_LocPrice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_LocDate
        '
        Me.SRT_LocDate.BackColor = System.Drawing.Color.Black
        Me.SRT_LocDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_LocDate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_LocDate.ForeColor = System.Drawing.Color.White
        Me.SRT_LocDate.Location = New System.Drawing.Point(444, 24)
        Me.SRT_LocDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_LocDate.Name = "SRT_LocDate"
        Me.SRT_LocDate.Size = New System.Drawing.Size(110, 22)
        Me.SRT_LocDate.TabIndex = 133
        Me.SRT_LocDate.Text = "DATA AGE"
        Me.SRT_LocDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_LocDistance
        '
        Me.SRT_LocDistance.BackColor = System.Drawing.Color.Black
        Me.SRT_LocDistance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_LocDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_LocDistance.ForeColor = System.Drawing.Color.White
        Me.SRT_LocDistance.Location = New System.Drawing.Point(556, 24)
        Me.SRT_LocDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_LocDistance.Name = "SRT_LocDistance"
        Me.SRT_LocDistance.Size = New System.Drawing.Size(196, 22)
        Me.SRT_LocDistance.TabIndex = 134
        Me.SRT_LocDistance.Text = "ITEM DISTANCE"
        Me.SRT_LocDistance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SLOC_Icon1
        '
        Me.SLOC_Icon1.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon1.Location = New System.Drawing.Point(0, 50)
        Me.SLOC_Icon1.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon1.Name = "SLOC_Icon1"
        Me.SLOC_Icon1.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon1.TabIndex = 135
        Me.SLOC_Icon1.TabStop = False
        '
        'SLOC_Location1
        '
        Me.SLOC_Location1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location1.Location = New System.Drawing.Point(32, 50)
        Me.SLOC_Location1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location1.Name = "SLOC_Location1"
        Me.SLOC_Location1.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location1.TabIndex = 136
        Me.SLOC_Location1.Text = ""
        Me.SLOC_Location1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price1
        '
        Me.SLOC_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price1.Location = New System.Drawing.Point(334, 50)
        Me.SLOC_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price1.Name = "SLOC_Price1"
        Me.SLOC_Price1.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price1.TabIndex = 137
        Me.SLOC_Price1.Text = ""
        Me.SLOC_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY1
        '
        Me.SLOC_DistanceLY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY1.Location = New System.Drawing.Point(556, 50)
        Me.SLOC_DistanceLY1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY1.Name = "SLOC_DistanceLY1"
        Me.SLOC_DistanceLY1.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY1.TabIndex = 138
        Me.SLOC_DistanceLY1.Text = ""
        Me.SLOC_DistanceLY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS1
        '
        Me.SLOC_DistanceLS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS1.Location = New System.Drawing.Point(654, 50)
        Me.SLOC_DistanceLS1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS1.Name = "SLOC_DistanceLS1"
        Me.SLOC_DistanceLS1.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS1.TabIndex = 139
        Me.SLOC_DistanceLS1.Text = ""
        Me.SLOC_DistanceLS1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_Icon2
        '
        Me.SLOC_Icon2.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon2.Location = New System.Drawing.Point(0, 76)
        Me.SLOC_Icon2.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon2.Name = "SLOC_Icon2"
        Me.SLOC_Icon2.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon2.TabIndex = 140
        Me.SLOC_Icon2.TabStop = False
        '
        'SLOC_Location2
        '
        Me.SLOC_Location2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location2.Location = New System.Drawing.Point(32, 76)
        Me.SLOC_Location2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location2.Name = "SLOC_Location2"
        Me.SLOC_Location2.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location2.TabIndex = 141
        Me.SLOC_Location2.Text = ""
        Me.SLOC_Location2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price2
        '
        Me.SLOC_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price2.Location = New System.Drawing.Point(334, 76)
        Me.SLOC_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price2.Name = "SLOC_Price2"
        Me.SLOC_Price2.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price2.TabIndex = 142
        Me.SLOC_Price2.Text = ""
        Me.SLOC_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY2
        '
        Me.SLOC_DistanceLY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY2.Location = New System.Drawing.Point(556, 76)
        Me.SLOC_DistanceLY2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY2.Name = "SLOC_DistanceLY2"
        Me.SLOC_DistanceLY2.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY2.TabIndex = 143
        Me.SLOC_DistanceLY2.Text = ""
        Me.SLOC_DistanceLY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS2
        '
        Me.SLOC_DistanceLS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS2.Location = New System.Drawing.Point(654, 76)
        Me.SLOC_DistanceLS2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS2.Name = "SLOC_DistanceLS2"
        Me.SLOC_DistanceLS2.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS2.TabIndex = 144
        Me.SLOC_DistanceLS2.Text = ""
        Me.SLOC_DistanceLS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_Icon3
        '
        Me.SLOC_Icon3.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon3.Location = New System.Drawing.Point(0, 102)
        Me.SLOC_Icon3.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon3.Name = "SLOC_Icon3"
        Me.SLOC_Icon3.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon3.TabIndex = 145
        Me.SLOC_Icon3.TabStop = False
        '
        'SLOC_Location3
        '
        Me.SLOC_Location3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location3.Location = New System.Drawing.Point(32, 102)
        Me.SLOC_Location3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location3.Name = "SLOC_Location3"
        Me.SLOC_Location3.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location3.TabIndex = 146
        Me.SLOC_Location3.Text = ""
        Me.SLOC_Location3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price3
        '
        Me.SLOC_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price3.Location = New System.Drawing.Point(334, 102)
        Me.SLOC_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price3.Name = "SLOC_Price3"
        Me.SLOC_Price3.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price3.TabIndex = 147
        Me.SLOC_Price3.Text = ""
        Me.SLOC_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY3
        '
        Me.SLOC_DistanceLY3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY3.Location = New System.Drawing.Point(556, 102)
        Me.SLOC_DistanceLY3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY3.Name = "SLOC_DistanceLY3"
        Me.SLOC_DistanceLY3.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY3.TabIndex = 148
        Me.SLOC_DistanceLY3.Text = ""
        Me.SLOC_DistanceLY3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS3
        '
        Me.SLOC_DistanceLS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS3.Location = New System.Drawing.Point(654, 102)
        Me.SLOC_DistanceLS3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS3.Name = "SLOC_DistanceLS3"
        Me.SLOC_DistanceLS3.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS3.TabIndex = 149
        Me.SLOC_DistanceLS3.Text = ""
        Me.SLOC_DistanceLS3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_Icon4
        '
        Me.SLOC_Icon4.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon4.Location = New System.Drawing.Point(0, 128)
        Me.SLOC_Icon4.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon4.Name = "SLOC_Icon4"
        Me.SLOC_Icon4.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon4.TabIndex = 150
        Me.SLOC_Icon4.TabStop = False
        '
        'SLOC_Location4
        '
        Me.SLOC_Location4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location4.Location = New System.Drawing.Point(32, 128)
        Me.SLOC_Location4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location4.Name = "SLOC_Location4"
        Me.SLOC_Location4.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location4.TabIndex = 151
        Me.SLOC_Location4.Text = ""
        Me.SLOC_Location4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price4
        '
        Me.SLOC_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price4.Location = New System.Drawing.Point(334, 128)
        Me.SLOC_Price4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price4.Name = "SLOC_Price4"
        Me.SLOC_Price4.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price4.TabIndex = 152
        Me.SLOC_Price4.Text = ""
        Me.SLOC_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY4
        '
        Me.SLOC_DistanceLY4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY4.Location = New System.Drawing.Point(556, 128)
        Me.SLOC_DistanceLY4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY4.Name = "SLOC_DistanceLY4"
        Me.SLOC_DistanceLY4.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY4.TabIndex = 153
        Me.SLOC_DistanceLY4.Text = ""
        Me.SLOC_DistanceLY4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS4
        '
        Me.SLOC_DistanceLS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS4.Location = New System.Drawing.Point(654, 128)
        Me.SLOC_DistanceLS4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS4.Name = "SLOC_DistanceLS4"
        Me.SLOC_DistanceLS4.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS4.TabIndex = 154
        Me.SLOC_DistanceLS4.Text = ""
        Me.SLOC_DistanceLS4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_Icon5
        '
        Me.SLOC_Icon5.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon5.Location = New System.Drawing.Point(0, 154)
        Me.SLOC_Icon5.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon5.Name = "SLOC_Icon5"
        Me.SLOC_Icon5.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon5.TabIndex = 155
        Me.SLOC_Icon5.TabStop = False
        '
        'SLOC_Location5
        '
        Me.SLOC_Location5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location5.Location = New System.Drawing.Point(32, 154)
        Me.SLOC_Location5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location5.Name = "SLOC_Location5"
        Me.SLOC_Location5.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location5.TabIndex = 156
        Me.SLOC_Location5.Text = ""
        Me.SLOC_Location5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price5
        '
        Me.SLOC_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price5.Location = New System.Drawing.Point(334, 154)
        Me.SLOC_Price5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price5.Name = "SLOC_Price5"
        Me.SLOC_Price5.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price5.TabIndex = 157
        Me.SLOC_Price5.Text = ""
        Me.SLOC_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY5
        '
        Me.SLOC_DistanceLY5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY5.Location = New System.Drawing.Point(556, 154)
        Me.SLOC_DistanceLY5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY5.Name = "SLOC_DistanceLY5"
        Me.SLOC_DistanceLY5.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY5.TabIndex = 158
        Me.SLOC_DistanceLY5.Text = ""
        Me.SLOC_DistanceLY5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS5
        '
        Me.SLOC_DistanceLS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS5.Location = New System.Drawing.Point(654, 154)
        Me.SLOC_DistanceLS5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS5.Name = "SLOC_DistanceLS5"
        Me.SLOC_DistanceLS5.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS5.TabIndex = 159
        Me.SLOC_DistanceLS5.Text = ""
        Me.SLOC_DistanceLS5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_Icon6
        '
        Me.SLOC_Icon6.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon6.Location = New System.Drawing.Point(0, 180)
        Me.SLOC_Icon6.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon6.Name = "SLOC_Icon6"
        Me.SLOC_Icon6.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon6.TabIndex = 160
        Me.SLOC_Icon6.TabStop = False
        '
        'SLOC_Location6
        '
        Me.SLOC_Location6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location6.Location = New System.Drawing.Point(32, 180)
        Me.SLOC_Location6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location6.Name = "SLOC_Location6"
        Me.SLOC_Location6.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location6.TabIndex = 161
        Me.SLOC_Location6.Text = ""
        Me.SLOC_Location6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price6
        '
        Me.SLOC_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price6.Location = New System.Drawing.Point(334, 180)
        Me.SLOC_Price6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price6.Name = "SLOC_Price6"
        Me.SLOC_Price6.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price6.TabIndex = 162
        Me.SLOC_Price6.Text = ""
        Me.SLOC_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY6
        '
        Me.SLOC_DistanceLY6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY6.Location = New System.Drawing.Point(556, 180)
        Me.SLOC_DistanceLY6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY6.Name = "SLOC_DistanceLY6"
        Me.SLOC_DistanceLY6.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY6.TabIndex = 163
        Me.SLOC_DistanceLY6.Text = ""
        Me.SLOC_DistanceLY6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS6
        '
        Me.SLOC_DistanceLS6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS6.Location = New System.Drawing.Point(654, 180)
        Me.SLOC_DistanceLS6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS6.Name = "SLOC_DistanceLS6"
        Me.SLOC_DistanceLS6.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS6.TabIndex = 164
        Me.SLOC_DistanceLS6.Text = ""
        Me.SLOC_DistanceLS6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_Icon7
        '
        Me.SLOC_Icon7.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon7.Location = New System.Drawing.Point(0, 206)
        Me.SLOC_Icon7.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon7.Name = "SLOC_Icon7"
        Me.SLOC_Icon7.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon7.TabIndex = 165
        Me.SLOC_Icon7.TabStop = False
        '
        'SLOC_Location7
        '
        Me.SLOC_Location7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location7.Location = New System.Drawing.Point(32, 206)
        Me.SLOC_Location7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location7.Name = "SLOC_Location7"
        Me.SLOC_Location7.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location7.TabIndex = 166
        Me.SLOC_Location7.Text = ""
        Me.SLOC_Location7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price7
        '
        Me.SLOC_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price7.Location = New System.Drawing.Point(334, 206)
        Me.SLOC_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price7.Name = "SLOC_Price7"
        Me.SLOC_Price7.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price7.TabIndex = 167
        Me.SLOC_Price7.Text = ""
        Me.SLOC_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY7
        '
        Me.SLOC_DistanceLY7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY7.Location = New System.Drawing.Point(556, 206)
        Me.SLOC_DistanceLY7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY7.Name = "SLOC_DistanceLY7"
        Me.SLOC_DistanceLY7.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY7.TabIndex = 168
        Me.SLOC_DistanceLY7.Text = ""
        Me.SLOC_DistanceLY7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS7
        '
        Me.SLOC_DistanceLS7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS7.Location = New System.Drawing.Point(654, 206)
        Me.SLOC_DistanceLS7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS7.Name = "SLOC_DistanceLS7"
        Me.SLOC_DistanceLS7.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS7.TabIndex = 169
        Me.SLOC_DistanceLS7.Text = ""
        Me.SLOC_DistanceLS7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_Icon8
        '
        Me.SLOC_Icon8.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon8.Location = New System.Drawing.Point(0, 232)
        Me.SLOC_Icon8.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon8.Name = "SLOC_Icon8"
        Me.SLOC_Icon8.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon8.TabIndex = 170
        Me.SLOC_Icon8.TabStop = False
        '
        'SLOC_Location8
        '
        Me.SLOC_Location8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location8.Location = New System.Drawing.Point(32, 232)
        Me.SLOC_Location8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location8.Name = "SLOC_Location8"
        Me.SLOC_Location8.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location8.TabIndex = 171
        Me.SLOC_Location8.Text = ""
        Me.SLOC_Location8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price8
        '
        Me.SLOC_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price8.Location = New System.Drawing.Point(334, 232)
        Me.SLOC_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price8.Name = "SLOC_Price8"
        Me.SLOC_Price8.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price8.TabIndex = 172
        Me.SLOC_Price8.Text = ""
        Me.SLOC_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY8
        '
        Me.SLOC_DistanceLY8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY8.Location = New System.Drawing.Point(556, 232)
        Me.SLOC_DistanceLY8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY8.Name = "SLOC_DistanceLY8"
        Me.SLOC_DistanceLY8.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY8.TabIndex = 173
        Me.SLOC_DistanceLY8.Text = ""
        Me.SLOC_DistanceLY8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS8
        '
        Me.SLOC_DistanceLS8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS8.Location = New System.Drawing.Point(654, 232)
        Me.SLOC_DistanceLS8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS8.Name = "SLOC_DistanceLS8"
        Me.SLOC_DistanceLS8.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS8.TabIndex = 174
        Me.SLOC_DistanceLS8.Text = ""
        Me.SLOC_DistanceLS8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_Icon9
        '
        Me.SLOC_Icon9.BackColor = System.Drawing.Color.Black
        Me.SLOC_Icon9.Location = New System.Drawing.Point(0, 258)
        Me.SLOC_Icon9.Margin = New System.Windows.Forms.Padding(4)
        Me.SLOC_Icon9.Name = "SLOC_Icon9"
        Me.SLOC_Icon9.Size = New System.Drawing.Size(30, 22)
        Me.SLOC_Icon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SLOC_Icon9.TabIndex = 175
        Me.SLOC_Icon9.TabStop = False
        '
        'SLOC_Location9
        '
        Me.SLOC_Location9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Location9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Location9.Location = New System.Drawing.Point(32, 258)
        Me.SLOC_Location9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Location9.Name = "SLOC_Location9"
        Me.SLOC_Location9.Size = New System.Drawing.Size(300, 22)
        Me.SLOC_Location9.TabIndex = 176
        Me.SLOC_Location9.Text = ""
        Me.SLOC_Location9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLOC_Price9
        '
        Me.SLOC_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Price9.Location = New System.Drawing.Point(334, 258)
        Me.SLOC_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Price9.Name = "SLOC_Price9"
        Me.SLOC_Price9.Size = New System.Drawing.Size(220, 22)
        Me.SLOC_Price9.TabIndex = 177
        Me.SLOC_Price9.Text = ""
        Me.SLOC_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLY9
        '
        Me.SLOC_DistanceLY9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLY9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLY9.Location = New System.Drawing.Point(556, 258)
        Me.SLOC_DistanceLY9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLY9.Name = "SLOC_DistanceLY9"
        Me.SLOC_DistanceLY9.Size = New System.Drawing.Size(96, 22)
        Me.SLOC_DistanceLY9.TabIndex = 178
        Me.SLOC_DistanceLY9.Text = ""
        Me.SLOC_DistanceLY9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SLOC_DistanceLS9
        '
        Me.SLOC_DistanceLS9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_DistanceLS9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_DistanceLS9.Location = New System.Drawing.Point(654, 258)
        Me.SLOC_DistanceLS9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_DistanceLS9.Name = "SLOC_DistanceLS9"
        Me.SLOC_DistanceLS9.Size = New System.Drawing.Size(98, 22)
        Me.SLOC_DistanceLS9.TabIndex = 179
        Me.SLOC_DistanceLS9.Text = ""
        Me.SLOC_DistanceLS9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SB_SLOC
        '
        Me.SB_SLOC.LargeChange = 1
        Me.SB_SLOC.Maximum = 0
        Me.SB_SLOC.Location = New System.Drawing.Point(756, 50)
        Me.SB_SLOC.Margin = New System.Windows.Forms.Padding(4)
        Me.SB_SLOC.Name = "SB_SLOC"
        Me.SB_SLOC.Size = New System.Drawing.Size(20, 230)
        Me.SB_SLOC.TabIndex = 180
        '
        'SLOC_Highlight
        '
        Me.SLOC_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLOC_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLOC_Highlight.Location = New System.Drawing.Point(-2, 48)
        Me.SLOC_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLOC_Highlight.Name = "SLOC_Highlight"
        Me.SLOC_Highlight.Size = New System.Drawing.Size(756, 26)
        Me.SLOC_Highlight.TabIndex = 181
        Me.SLOC_Highlight.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(6, 518)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(988, 2)
        Me.Label14.TabIndex = 182
        '
        'Shopping_Border
        '
        Me.Shopping_Border.BackColor = System.Drawing.Color.Black
        Me.Shopping_Border.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Shopping_Border.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shopping_Border.Location = New System.Drawing.Point(0, 19)
        Me.Shopping_Border.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Shopping_Border.Name = "Shopping_Border"
        Me.Shopping_Border.Size = New System.Drawing.Size(1000, 505)
        Me.Shopping_Border.TabIndex = 183
        Me.Shopping_Border.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Shopping
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(1000, 524)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.Panel_info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.BTN_AddCommodity)
        Me.Controls.Add(Me.BTN_AddOutfitting)
        Me.Controls.Add(Me.BTN_AddShipType)
        Me.Controls.Add(Me.BTN_AddElement)
        Me.Controls.Add(Me.MainLine)
        Me.Controls.Add(Me.BTN_Sub1)
        Me.Controls.Add(Me.BTN_Sub2)
        Me.Controls.Add(Me.BTN_Sub3)
        Me.Controls.Add(Me.BTN_Sub4)
        Me.Controls.Add(Me.SubLine)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.BTN_Load)
        Me.Controls.Add(Me.BTN_Save)
        Me.Controls.Add(Me.BTN_Clear)
        Me.Controls.Add(Me.BTN_Update)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PIC_Wait)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.FRM_Select)
        Me.Controls.Add(Me.FRM_Shopping)
        Me.Controls.Add(Me.FRM_Locations)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Shopping_Border)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Shopping"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1000; 524"
        Me.Text = "Panel Shopping"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.FRM_Select.ResumeLayout(False)
        Me.FRM_Shopping.ResumeLayout(False)
        Me.FRM_Shopping.PerformLayout()
        Me.FRM_Locations.ResumeLayout(False)
        CType(Me.PIC_Wait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SHOP_Icon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOC_Icon9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SLOC_Icon9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
