Partial Class Panel_Cargo
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.QTY1 = New System.Windows.Forms.Label()
        Me.Average1 = New System.Windows.Forms.Label()
        Me.Cargo_Highlight = New System.Windows.Forms.Label()
        Me.Value1 = New System.Windows.Forms.Label()
        Me.SRT_Com_Value = New System.Windows.Forms.Label()
        Me.SRT_Com_Qty = New System.Windows.Forms.Label()
        Me.SB_Cargo = New System.Windows.Forms.VScrollBar()
        Me.SRT_Com_Average = New System.Windows.Forms.Label()
        Me.SRT_Com_Name = New System.Windows.Forms.Label()
        Me.Good1 = New System.Windows.Forms.Label()
        Me.FRM_Commodities = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BTN_Delete = New System.Windows.Forms.PictureBox()
        Me.QTY7 = New System.Windows.Forms.Label()
        Me.Value7 = New System.Windows.Forms.Label()
        Me.Cat7 = New System.Windows.Forms.PictureBox()
        Me.Average7 = New System.Windows.Forms.Label()
        Me.QTY6 = New System.Windows.Forms.Label()
        Me.Value6 = New System.Windows.Forms.Label()
        Me.Cat6 = New System.Windows.Forms.PictureBox()
        Me.Average6 = New System.Windows.Forms.Label()
        Me.QTY5 = New System.Windows.Forms.Label()
        Me.Value5 = New System.Windows.Forms.Label()
        Me.Cat5 = New System.Windows.Forms.PictureBox()
        Me.Average5 = New System.Windows.Forms.Label()
        Me.QTY4 = New System.Windows.Forms.Label()
        Me.Value4 = New System.Windows.Forms.Label()
        Me.Cat4 = New System.Windows.Forms.PictureBox()
        Me.Average4 = New System.Windows.Forms.Label()
        Me.QTY3 = New System.Windows.Forms.Label()
        Me.Value3 = New System.Windows.Forms.Label()
        Me.Cat3 = New System.Windows.Forms.PictureBox()
        Me.Average3 = New System.Windows.Forms.Label()
        Me.QTY2 = New System.Windows.Forms.Label()
        Me.Value2 = New System.Windows.Forms.Label()
        Me.Cat2 = New System.Windows.Forms.PictureBox()
        Me.Average2 = New System.Windows.Forms.Label()
        Me.Cat1 = New System.Windows.Forms.PictureBox()
        Me.Good7 = New System.Windows.Forms.Label()
        Me.Good6 = New System.Windows.Forms.Label()
        Me.Good5 = New System.Windows.Forms.Label()
        Me.Good4 = New System.Windows.Forms.Label()
        Me.Good3 = New System.Windows.Forms.Label()
        Me.Good2 = New System.Windows.Forms.Label()
        Me.BTN_Materials = New System.Windows.Forms.Label()
        Me.BTN_Commodities = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.BTN_Cargo = New System.Windows.Forms.Label()
        Me.Panel_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.FRM_Materials = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MaterialQTY7 = New System.Windows.Forms.Label()
        Me.Rarity7 = New System.Windows.Forms.Label()
        Me.PIC_Rarity7 = New System.Windows.Forms.PictureBox()
        Me.MatType7 = New System.Windows.Forms.Label()
        Me.MaterialQTY6 = New System.Windows.Forms.Label()
        Me.Rarity6 = New System.Windows.Forms.Label()
        Me.PIC_Rarity6 = New System.Windows.Forms.PictureBox()
        Me.MatType6 = New System.Windows.Forms.Label()
        Me.MaterialQTY5 = New System.Windows.Forms.Label()
        Me.Rarity5 = New System.Windows.Forms.Label()
        Me.PIC_Rarity5 = New System.Windows.Forms.PictureBox()
        Me.MatType5 = New System.Windows.Forms.Label()
        Me.MaterialQTY4 = New System.Windows.Forms.Label()
        Me.Rarity4 = New System.Windows.Forms.Label()
        Me.PIC_Rarity4 = New System.Windows.Forms.PictureBox()
        Me.MatType4 = New System.Windows.Forms.Label()
        Me.MaterialQTY3 = New System.Windows.Forms.Label()
        Me.Rarity3 = New System.Windows.Forms.Label()
        Me.PIC_Rarity3 = New System.Windows.Forms.PictureBox()
        Me.MatType3 = New System.Windows.Forms.Label()
        Me.MaterialQTY2 = New System.Windows.Forms.Label()
        Me.Rarity2 = New System.Windows.Forms.Label()
        Me.PIC_Rarity2 = New System.Windows.Forms.PictureBox()
        Me.MatType2 = New System.Windows.Forms.Label()
        Me.MaterialQTY1 = New System.Windows.Forms.Label()
        Me.Rarity1 = New System.Windows.Forms.Label()
        Me.PIC_Rarity1 = New System.Windows.Forms.PictureBox()
        Me.SRT_Mat_Name = New System.Windows.Forms.Label()
        Me.SRT_Mat_Rarity = New System.Windows.Forms.Label()
        Me.SRT_Mat_Type = New System.Windows.Forms.Label()
        Me.SRT_Mat_Qty = New System.Windows.Forms.Label()
        Me.SB_Material = New System.Windows.Forms.VScrollBar()
        Me.MatType1 = New System.Windows.Forms.Label()
        Me.Material7 = New System.Windows.Forms.Label()
        Me.Material6 = New System.Windows.Forms.Label()
        Me.Material5 = New System.Windows.Forms.Label()
        Me.Material4 = New System.Windows.Forms.Label()
        Me.Material3 = New System.Windows.Forms.Label()
        Me.Material2 = New System.Windows.Forms.Label()
        Me.Material1 = New System.Windows.Forms.Label()
        Me.Material_Highlight = New System.Windows.Forms.Label()
        Me.BTN_Control = New System.Windows.Forms.PictureBox()
        Me.BTN_Hide = New System.Windows.Forms.PictureBox()
        Me.Bar3 = New System.Windows.Forms.Label()
        Me.Bar2 = New System.Windows.Forms.Label()
        Me.Bar1 = New System.Windows.Forms.Label()
        Me.Menu_Indicator = New System.Windows.Forms.PictureBox()
        Me.BTN_Cargo_BotLine = New System.Windows.Forms.Label()
        Me.BTN_Cargo_TopLine = New System.Windows.Forms.Label()
        Me.TXT_Cargo = New System.Windows.Forms.Label()
        Me.TXT_Value = New System.Windows.Forms.Label()
        Me.FRM_Commodities.SuspendLayout()
        CType(Me.BTN_Delete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cat7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cat6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cat5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cat4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cat3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cat2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cat1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FRM_Materials.SuspendLayout()
        CType(Me.PIC_Rarity7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Rarity6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Rarity5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Rarity4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Rarity3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Rarity2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Rarity1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Control, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Hide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Menu_Indicator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QTY1
        '
        Me.QTY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY1.Location = New System.Drawing.Point(644, 51)
        Me.QTY1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.QTY1.Name = "QTY1"
        Me.QTY1.Size = New System.Drawing.Size(120, 46)
        Me.QTY1.TabIndex = 1285
        Me.QTY1.Text = "000"
        Me.QTY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Average1
        '
        Me.Average1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average1.Location = New System.Drawing.Point(762, 51)
        Me.Average1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Average1.Name = "Average1"
        Me.Average1.Size = New System.Drawing.Size(165, 46)
        Me.Average1.TabIndex = 1264
        Me.Average1.Text = "000.000 CR."
        Me.Average1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cargo_Highlight
        '
        Me.Cargo_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cargo_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cargo_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Cargo_Highlight.Location = New System.Drawing.Point(58, 48)
        Me.Cargo_Highlight.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Cargo_Highlight.Name = "Cargo_Highlight"
        Me.Cargo_Highlight.Size = New System.Drawing.Size(872, 52)
        Me.Cargo_Highlight.TabIndex = 1305
        Me.Cargo_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value1
        '
        Me.Value1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value1.Location = New System.Drawing.Point(454, 51)
        Me.Value1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value1.Name = "Value1"
        Me.Value1.Size = New System.Drawing.Size(180, 46)
        Me.Value1.TabIndex = 1295
        Me.Value1.Text = "000.000 CR."
        Me.Value1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Com_Value
        '
        Me.SRT_Com_Value.BackColor = System.Drawing.Color.Black
        Me.SRT_Com_Value.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Com_Value.ForeColor = System.Drawing.Color.White
        Me.SRT_Com_Value.Location = New System.Drawing.Point(454, 9)
        Me.SRT_Com_Value.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Com_Value.Name = "SRT_Com_Value"
        Me.SRT_Com_Value.Size = New System.Drawing.Size(180, 31)
        Me.SRT_Com_Value.TabIndex = 1284
        Me.SRT_Com_Value.Text = "VALUE"
        Me.SRT_Com_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Com_Qty
        '
        Me.SRT_Com_Qty.BackColor = System.Drawing.Color.Black
        Me.SRT_Com_Qty.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Com_Qty.ForeColor = System.Drawing.Color.White
        Me.SRT_Com_Qty.Location = New System.Drawing.Point(644, 9)
        Me.SRT_Com_Qty.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Com_Qty.Name = "SRT_Com_Qty"
        Me.SRT_Com_Qty.Size = New System.Drawing.Size(112, 31)
        Me.SRT_Com_Qty.TabIndex = 1283
        Me.SRT_Com_Qty.Text = "QTY"
        Me.SRT_Com_Qty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_Cargo
        '
        Me.SB_Cargo.LargeChange = 1
        Me.SB_Cargo.Location = New System.Drawing.Point(939, 51)
        Me.SB_Cargo.Name = "SB_Cargo"
        Me.SB_Cargo.Size = New System.Drawing.Size(14, 378)
        Me.SB_Cargo.TabIndex = 1260
        '
        'SRT_Com_Average
        '
        Me.SRT_Com_Average.BackColor = System.Drawing.Color.Black
        Me.SRT_Com_Average.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Com_Average.ForeColor = System.Drawing.Color.White
        Me.SRT_Com_Average.Location = New System.Drawing.Point(765, 9)
        Me.SRT_Com_Average.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Com_Average.Name = "SRT_Com_Average"
        Me.SRT_Com_Average.Size = New System.Drawing.Size(162, 31)
        Me.SRT_Com_Average.TabIndex = 1263
        Me.SRT_Com_Average.Text = "AVERAGE"
        Me.SRT_Com_Average.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Com_Name
        '
        Me.SRT_Com_Name.BackColor = System.Drawing.Color.Black
        Me.SRT_Com_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Com_Name.ForeColor = System.Drawing.Color.White
        Me.SRT_Com_Name.Location = New System.Drawing.Point(62, 9)
        Me.SRT_Com_Name.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Com_Name.Name = "SRT_Com_Name"
        Me.SRT_Com_Name.Size = New System.Drawing.Size(384, 31)
        Me.SRT_Com_Name.TabIndex = 1262
        Me.SRT_Com_Name.Text = "CARGO LOADED [100/100]"
        Me.SRT_Com_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Good1
        '
        Me.Good1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Good1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good1.Location = New System.Drawing.Point(62, 51)
        Me.Good1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Good1.Name = "Good1"
        Me.Good1.Size = New System.Drawing.Size(866, 46)
        Me.Good1.TabIndex = 1261
        Me.Good1.Text = "MEDICAL DIAGNOSTIC EQUIPMENT"
        Me.Good1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_Commodities
        '
        Me.FRM_Commodities.BackColor = System.Drawing.Color.Black
        Me.FRM_Commodities.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FRM_Commodities.Controls.Add(Me.Label1)
        Me.FRM_Commodities.Controls.Add(Me.BTN_Delete)
        Me.FRM_Commodities.Controls.Add(Me.QTY7)
        Me.FRM_Commodities.Controls.Add(Me.Value7)
        Me.FRM_Commodities.Controls.Add(Me.Cat7)
        Me.FRM_Commodities.Controls.Add(Me.Average7)
        Me.FRM_Commodities.Controls.Add(Me.QTY6)
        Me.FRM_Commodities.Controls.Add(Me.Value6)
        Me.FRM_Commodities.Controls.Add(Me.Cat6)
        Me.FRM_Commodities.Controls.Add(Me.Average6)
        Me.FRM_Commodities.Controls.Add(Me.QTY5)
        Me.FRM_Commodities.Controls.Add(Me.Value5)
        Me.FRM_Commodities.Controls.Add(Me.Cat5)
        Me.FRM_Commodities.Controls.Add(Me.Average5)
        Me.FRM_Commodities.Controls.Add(Me.QTY4)
        Me.FRM_Commodities.Controls.Add(Me.Value4)
        Me.FRM_Commodities.Controls.Add(Me.Cat4)
        Me.FRM_Commodities.Controls.Add(Me.Average4)
        Me.FRM_Commodities.Controls.Add(Me.QTY3)
        Me.FRM_Commodities.Controls.Add(Me.Value3)
        Me.FRM_Commodities.Controls.Add(Me.Cat3)
        Me.FRM_Commodities.Controls.Add(Me.Average3)
        Me.FRM_Commodities.Controls.Add(Me.QTY2)
        Me.FRM_Commodities.Controls.Add(Me.Value2)
        Me.FRM_Commodities.Controls.Add(Me.Cat2)
        Me.FRM_Commodities.Controls.Add(Me.Average2)
        Me.FRM_Commodities.Controls.Add(Me.QTY1)
        Me.FRM_Commodities.Controls.Add(Me.Value1)
        Me.FRM_Commodities.Controls.Add(Me.Cat1)
        Me.FRM_Commodities.Controls.Add(Me.SRT_Com_Name)
        Me.FRM_Commodities.Controls.Add(Me.SRT_Com_Value)
        Me.FRM_Commodities.Controls.Add(Me.SRT_Com_Average)
        Me.FRM_Commodities.Controls.Add(Me.SRT_Com_Qty)
        Me.FRM_Commodities.Controls.Add(Me.SB_Cargo)
        Me.FRM_Commodities.Controls.Add(Me.Average1)
        Me.FRM_Commodities.Controls.Add(Me.Good7)
        Me.FRM_Commodities.Controls.Add(Me.Good6)
        Me.FRM_Commodities.Controls.Add(Me.Good5)
        Me.FRM_Commodities.Controls.Add(Me.Good4)
        Me.FRM_Commodities.Controls.Add(Me.Good3)
        Me.FRM_Commodities.Controls.Add(Me.Good2)
        Me.FRM_Commodities.Controls.Add(Me.Good1)
        Me.FRM_Commodities.Controls.Add(Me.Cargo_Highlight)
        Me.FRM_Commodities.ForeColor = System.Drawing.Color.White
        Me.FRM_Commodities.Location = New System.Drawing.Point(0, 46)
        Me.FRM_Commodities.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Commodities.Name = "FRM_Commodities"
        Me.FRM_Commodities.Size = New System.Drawing.Size(973, 444)
        Me.FRM_Commodities.TabIndex = 1840
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(920, 2)
        Me.Label1.TabIndex = 1900
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Delete
        '
        Me.BTN_Delete.BackColor = System.Drawing.Color.Black
        Me.BTN_Delete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Delete.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Delete.Image = My.Resources.Resources.close
        Me.BTN_Delete.Location = New System.Drawing.Point(8, 106)
        Me.BTN_Delete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Delete.Name = "BTN_Delete"
        Me.BTN_Delete.Size = New System.Drawing.Size(44, 45)
        Me.BTN_Delete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Delete.TabIndex = 1871
        Me.BTN_Delete.TabStop = False
        '
        'QTY7
        '
        Me.QTY7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY7.Location = New System.Drawing.Point(644, 383)
        Me.QTY7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.QTY7.Name = "QTY7"
        Me.QTY7.Size = New System.Drawing.Size(120, 46)
        Me.QTY7.TabIndex = 1896
        Me.QTY7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value7
        '
        Me.Value7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value7.Location = New System.Drawing.Point(454, 383)
        Me.Value7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value7.Name = "Value7"
        Me.Value7.Size = New System.Drawing.Size(180, 46)
        Me.Value7.TabIndex = 1897
        Me.Value7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cat7
        '
        Me.Cat7.BackColor = System.Drawing.Color.Black
        Me.Cat7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cat7.Location = New System.Drawing.Point(8, 383)
        Me.Cat7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cat7.Name = "Cat7"
        Me.Cat7.Size = New System.Drawing.Size(45, 46)
        Me.Cat7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Cat7.TabIndex = 1898
        Me.Cat7.TabStop = False
        '
        'Average7
        '
        Me.Average7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average7.Location = New System.Drawing.Point(762, 383)
        Me.Average7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Average7.Name = "Average7"
        Me.Average7.Size = New System.Drawing.Size(165, 46)
        Me.Average7.TabIndex = 1895
        Me.Average7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'QTY6
        '
        Me.QTY6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY6.Location = New System.Drawing.Point(644, 328)
        Me.QTY6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.QTY6.Name = "QTY6"
        Me.QTY6.Size = New System.Drawing.Size(120, 46)
        Me.QTY6.TabIndex = 1891
        Me.QTY6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value6
        '
        Me.Value6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value6.Location = New System.Drawing.Point(454, 328)
        Me.Value6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value6.Name = "Value6"
        Me.Value6.Size = New System.Drawing.Size(180, 46)
        Me.Value6.TabIndex = 1892
        Me.Value6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cat6
        '
        Me.Cat6.BackColor = System.Drawing.Color.Black
        Me.Cat6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cat6.Location = New System.Drawing.Point(8, 328)
        Me.Cat6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cat6.Name = "Cat6"
        Me.Cat6.Size = New System.Drawing.Size(45, 46)
        Me.Cat6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Cat6.TabIndex = 1893
        Me.Cat6.TabStop = False
        '
        'Average6
        '
        Me.Average6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average6.Location = New System.Drawing.Point(762, 328)
        Me.Average6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Average6.Name = "Average6"
        Me.Average6.Size = New System.Drawing.Size(165, 46)
        Me.Average6.TabIndex = 1890
        Me.Average6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'QTY5
        '
        Me.QTY5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY5.Location = New System.Drawing.Point(644, 272)
        Me.QTY5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.QTY5.Name = "QTY5"
        Me.QTY5.Size = New System.Drawing.Size(120, 46)
        Me.QTY5.TabIndex = 1886
        Me.QTY5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value5
        '
        Me.Value5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value5.Location = New System.Drawing.Point(454, 272)
        Me.Value5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value5.Name = "Value5"
        Me.Value5.Size = New System.Drawing.Size(180, 46)
        Me.Value5.TabIndex = 1887
        Me.Value5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cat5
        '
        Me.Cat5.BackColor = System.Drawing.Color.Black
        Me.Cat5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cat5.Location = New System.Drawing.Point(8, 272)
        Me.Cat5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cat5.Name = "Cat5"
        Me.Cat5.Size = New System.Drawing.Size(45, 46)
        Me.Cat5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Cat5.TabIndex = 1888
        Me.Cat5.TabStop = False
        '
        'Average5
        '
        Me.Average5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average5.Location = New System.Drawing.Point(762, 272)
        Me.Average5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Average5.Name = "Average5"
        Me.Average5.Size = New System.Drawing.Size(165, 46)
        Me.Average5.TabIndex = 1885
        Me.Average5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'QTY4
        '
        Me.QTY4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY4.Location = New System.Drawing.Point(644, 217)
        Me.QTY4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.QTY4.Name = "QTY4"
        Me.QTY4.Size = New System.Drawing.Size(120, 46)
        Me.QTY4.TabIndex = 1881
        Me.QTY4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value4
        '
        Me.Value4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value4.Location = New System.Drawing.Point(454, 217)
        Me.Value4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value4.Name = "Value4"
        Me.Value4.Size = New System.Drawing.Size(180, 46)
        Me.Value4.TabIndex = 1882
        Me.Value4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cat4
        '
        Me.Cat4.BackColor = System.Drawing.Color.Black
        Me.Cat4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cat4.Location = New System.Drawing.Point(8, 217)
        Me.Cat4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cat4.Name = "Cat4"
        Me.Cat4.Size = New System.Drawing.Size(45, 46)
        Me.Cat4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Cat4.TabIndex = 1883
        Me.Cat4.TabStop = False
        '
        'Average4
        '
        Me.Average4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average4.Location = New System.Drawing.Point(762, 217)
        Me.Average4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Average4.Name = "Average4"
        Me.Average4.Size = New System.Drawing.Size(165, 46)
        Me.Average4.TabIndex = 1880
        Me.Average4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'QTY3
        '
        Me.QTY3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY3.Location = New System.Drawing.Point(644, 162)
        Me.QTY3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.QTY3.Name = "QTY3"
        Me.QTY3.Size = New System.Drawing.Size(120, 46)
        Me.QTY3.TabIndex = 1876
        Me.QTY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value3
        '
        Me.Value3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value3.Location = New System.Drawing.Point(454, 162)
        Me.Value3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value3.Name = "Value3"
        Me.Value3.Size = New System.Drawing.Size(180, 46)
        Me.Value3.TabIndex = 1877
        Me.Value3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cat3
        '
        Me.Cat3.BackColor = System.Drawing.Color.Black
        Me.Cat3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cat3.Location = New System.Drawing.Point(8, 162)
        Me.Cat3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cat3.Name = "Cat3"
        Me.Cat3.Size = New System.Drawing.Size(45, 46)
        Me.Cat3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Cat3.TabIndex = 1878
        Me.Cat3.TabStop = False
        '
        'Average3
        '
        Me.Average3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average3.Location = New System.Drawing.Point(762, 162)
        Me.Average3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Average3.Name = "Average3"
        Me.Average3.Size = New System.Drawing.Size(165, 46)
        Me.Average3.TabIndex = 1875
        Me.Average3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'QTY2
        '
        Me.QTY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QTY2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QTY2.Location = New System.Drawing.Point(644, 106)
        Me.QTY2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.QTY2.Name = "QTY2"
        Me.QTY2.Size = New System.Drawing.Size(120, 46)
        Me.QTY2.TabIndex = 1871
        Me.QTY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value2
        '
        Me.Value2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value2.Location = New System.Drawing.Point(454, 106)
        Me.Value2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value2.Name = "Value2"
        Me.Value2.Size = New System.Drawing.Size(180, 46)
        Me.Value2.TabIndex = 1872
        Me.Value2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cat2
        '
        Me.Cat2.BackColor = System.Drawing.Color.Black
        Me.Cat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cat2.Location = New System.Drawing.Point(8, 106)
        Me.Cat2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cat2.Name = "Cat2"
        Me.Cat2.Size = New System.Drawing.Size(45, 46)
        Me.Cat2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Cat2.TabIndex = 1873
        Me.Cat2.TabStop = False
        '
        'Average2
        '
        Me.Average2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Average2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Average2.Location = New System.Drawing.Point(762, 106)
        Me.Average2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Average2.Name = "Average2"
        Me.Average2.Size = New System.Drawing.Size(165, 46)
        Me.Average2.TabIndex = 1870
        Me.Average2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cat1
        '
        Me.Cat1.BackColor = System.Drawing.Color.Black
        Me.Cat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cat1.Location = New System.Drawing.Point(8, 51)
        Me.Cat1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Cat1.Name = "Cat1"
        Me.Cat1.Size = New System.Drawing.Size(45, 46)
        Me.Cat1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Cat1.TabIndex = 1868
        Me.Cat1.TabStop = False
        '
        'Good7
        '
        Me.Good7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Good7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good7.Location = New System.Drawing.Point(62, 383)
        Me.Good7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Good7.Name = "Good7"
        Me.Good7.Size = New System.Drawing.Size(866, 46)
        Me.Good7.TabIndex = 1894
        Me.Good7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Good6
        '
        Me.Good6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Good6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good6.Location = New System.Drawing.Point(62, 328)
        Me.Good6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Good6.Name = "Good6"
        Me.Good6.Size = New System.Drawing.Size(866, 46)
        Me.Good6.TabIndex = 1889
        Me.Good6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Good5
        '
        Me.Good5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Good5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good5.Location = New System.Drawing.Point(62, 272)
        Me.Good5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Good5.Name = "Good5"
        Me.Good5.Size = New System.Drawing.Size(866, 46)
        Me.Good5.TabIndex = 1884
        Me.Good5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Good4
        '
        Me.Good4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Good4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good4.Location = New System.Drawing.Point(62, 217)
        Me.Good4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Good4.Name = "Good4"
        Me.Good4.Size = New System.Drawing.Size(866, 46)
        Me.Good4.TabIndex = 1879
        Me.Good4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Good3
        '
        Me.Good3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Good3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good3.Location = New System.Drawing.Point(62, 162)
        Me.Good3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Good3.Name = "Good3"
        Me.Good3.Size = New System.Drawing.Size(866, 46)
        Me.Good3.TabIndex = 1874
        Me.Good3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Good2
        '
        Me.Good2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Good2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Good2.Location = New System.Drawing.Point(62, 106)
        Me.Good2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Good2.Name = "Good2"
        Me.Good2.Size = New System.Drawing.Size(866, 46)
        Me.Good2.TabIndex = 1869
        Me.Good2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Materials
        '
        Me.BTN_Materials.AutoEllipsis = True
        Me.BTN_Materials.BackColor = System.Drawing.Color.Black
        Me.BTN_Materials.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Materials.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Materials.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Materials.ForeColor = System.Drawing.Color.White
        Me.BTN_Materials.Location = New System.Drawing.Point(615, 0)
        Me.BTN_Materials.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Materials.Name = "BTN_Materials"
        Me.BTN_Materials.Size = New System.Drawing.Size(299, 45)
        Me.BTN_Materials.TabIndex = 1846
        Me.BTN_Materials.Text = "MATERIALS"
        Me.BTN_Materials.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Commodities
        '
        Me.BTN_Commodities.AutoEllipsis = True
        Me.BTN_Commodities.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Commodities.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Commodities.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Commodities.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Commodities.ForeColor = System.Drawing.Color.Black
        Me.BTN_Commodities.Location = New System.Drawing.Point(60, 0)
        Me.BTN_Commodities.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Commodities.Name = "BTN_Commodities"
        Me.BTN_Commodities.Size = New System.Drawing.Size(299, 45)
        Me.BTN_Commodities.TabIndex = 1845
        Me.BTN_Commodities.Text = "COMMODITIES"
        Me.BTN_Commodities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.AutoEllipsis = True
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(398, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(179, 45)
        Me.Panel_Info.TabIndex = 1841
        Me.Panel_Info.Text = "CARGO"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Cargo
        '
        Me.BTN_Cargo.BackColor = System.Drawing.Color.Black
        Me.BTN_Cargo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Cargo.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Cargo.ForeColor = System.Drawing.Color.White
        Me.BTN_Cargo.Location = New System.Drawing.Point(368, 525)
        Me.BTN_Cargo.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Cargo.Name = "BTN_Cargo"
        Me.BTN_Cargo.Size = New System.Drawing.Size(240, 34)
        Me.BTN_Cargo.TabIndex = 1868
        Me.BTN_Cargo.Text = "CARGO"
        Me.BTN_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Materials
        '
        Me.FRM_Materials.BackColor = System.Drawing.Color.Black
        Me.FRM_Materials.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FRM_Materials.Controls.Add(Me.Label2)
        Me.FRM_Materials.Controls.Add(Me.MaterialQTY7)
        Me.FRM_Materials.Controls.Add(Me.Rarity7)
        Me.FRM_Materials.Controls.Add(Me.PIC_Rarity7)
        Me.FRM_Materials.Controls.Add(Me.MatType7)
        Me.FRM_Materials.Controls.Add(Me.MaterialQTY6)
        Me.FRM_Materials.Controls.Add(Me.Rarity6)
        Me.FRM_Materials.Controls.Add(Me.PIC_Rarity6)
        Me.FRM_Materials.Controls.Add(Me.MatType6)
        Me.FRM_Materials.Controls.Add(Me.MaterialQTY5)
        Me.FRM_Materials.Controls.Add(Me.Rarity5)
        Me.FRM_Materials.Controls.Add(Me.PIC_Rarity5)
        Me.FRM_Materials.Controls.Add(Me.MatType5)
        Me.FRM_Materials.Controls.Add(Me.MaterialQTY4)
        Me.FRM_Materials.Controls.Add(Me.Rarity4)
        Me.FRM_Materials.Controls.Add(Me.PIC_Rarity4)
        Me.FRM_Materials.Controls.Add(Me.MatType4)
        Me.FRM_Materials.Controls.Add(Me.MaterialQTY3)
        Me.FRM_Materials.Controls.Add(Me.Rarity3)
        Me.FRM_Materials.Controls.Add(Me.PIC_Rarity3)
        Me.FRM_Materials.Controls.Add(Me.MatType3)
        Me.FRM_Materials.Controls.Add(Me.MaterialQTY2)
        Me.FRM_Materials.Controls.Add(Me.Rarity2)
        Me.FRM_Materials.Controls.Add(Me.PIC_Rarity2)
        Me.FRM_Materials.Controls.Add(Me.MatType2)
        Me.FRM_Materials.Controls.Add(Me.MaterialQTY1)
        Me.FRM_Materials.Controls.Add(Me.Rarity1)
        Me.FRM_Materials.Controls.Add(Me.PIC_Rarity1)
        Me.FRM_Materials.Controls.Add(Me.SRT_Mat_Name)
        Me.FRM_Materials.Controls.Add(Me.SRT_Mat_Rarity)
        Me.FRM_Materials.Controls.Add(Me.SRT_Mat_Type)
        Me.FRM_Materials.Controls.Add(Me.SRT_Mat_Qty)
        Me.FRM_Materials.Controls.Add(Me.SB_Material)
        Me.FRM_Materials.Controls.Add(Me.MatType1)
        Me.FRM_Materials.Controls.Add(Me.Material7)
        Me.FRM_Materials.Controls.Add(Me.Material6)
        Me.FRM_Materials.Controls.Add(Me.Material5)
        Me.FRM_Materials.Controls.Add(Me.Material4)
        Me.FRM_Materials.Controls.Add(Me.Material3)
        Me.FRM_Materials.Controls.Add(Me.Material2)
        Me.FRM_Materials.Controls.Add(Me.Material1)
        Me.FRM_Materials.Controls.Add(Me.Material_Highlight)
        Me.FRM_Materials.ForeColor = System.Drawing.Color.White
        Me.FRM_Materials.Location = New System.Drawing.Point(0, 46)
        Me.FRM_Materials.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Materials.Name = "FRM_Materials"
        Me.FRM_Materials.Size = New System.Drawing.Size(973, 444)
        Me.FRM_Materials.TabIndex = 1869
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(920, 2)
        Me.Label2.TabIndex = 1899
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MaterialQTY7
        '
        Me.MaterialQTY7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialQTY7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY7.Location = New System.Drawing.Point(644, 383)
        Me.MaterialQTY7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MaterialQTY7.Name = "MaterialQTY7"
        Me.MaterialQTY7.Size = New System.Drawing.Size(120, 46)
        Me.MaterialQTY7.TabIndex = 1896
        Me.MaterialQTY7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rarity7
        '
        Me.Rarity7.AutoEllipsis = True
        Me.Rarity7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rarity7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity7.Location = New System.Drawing.Point(454, 383)
        Me.Rarity7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Rarity7.Name = "Rarity7"
        Me.Rarity7.Size = New System.Drawing.Size(188, 46)
        Me.Rarity7.TabIndex = 1897
        Me.Rarity7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Rarity7
        '
        Me.PIC_Rarity7.BackColor = System.Drawing.Color.Black
        Me.PIC_Rarity7.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Rarity7.Location = New System.Drawing.Point(8, 383)
        Me.PIC_Rarity7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Rarity7.Name = "PIC_Rarity7"
        Me.PIC_Rarity7.Size = New System.Drawing.Size(45, 46)
        Me.PIC_Rarity7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Rarity7.TabIndex = 1898
        Me.PIC_Rarity7.TabStop = False
        '
        'MatType7
        '
        Me.MatType7.AutoEllipsis = True
        Me.MatType7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatType7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType7.Location = New System.Drawing.Point(762, 383)
        Me.MatType7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MatType7.Name = "MatType7"
        Me.MatType7.Size = New System.Drawing.Size(165, 46)
        Me.MatType7.TabIndex = 1895
        Me.MatType7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaterialQTY6
        '
        Me.MaterialQTY6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialQTY6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY6.Location = New System.Drawing.Point(644, 328)
        Me.MaterialQTY6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MaterialQTY6.Name = "MaterialQTY6"
        Me.MaterialQTY6.Size = New System.Drawing.Size(120, 46)
        Me.MaterialQTY6.TabIndex = 1891
        Me.MaterialQTY6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rarity6
        '
        Me.Rarity6.AutoEllipsis = True
        Me.Rarity6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rarity6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity6.Location = New System.Drawing.Point(454, 328)
        Me.Rarity6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Rarity6.Name = "Rarity6"
        Me.Rarity6.Size = New System.Drawing.Size(188, 46)
        Me.Rarity6.TabIndex = 1892
        Me.Rarity6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Rarity6
        '
        Me.PIC_Rarity6.BackColor = System.Drawing.Color.Black
        Me.PIC_Rarity6.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Rarity6.Location = New System.Drawing.Point(8, 328)
        Me.PIC_Rarity6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Rarity6.Name = "PIC_Rarity6"
        Me.PIC_Rarity6.Size = New System.Drawing.Size(45, 46)
        Me.PIC_Rarity6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Rarity6.TabIndex = 1893
        Me.PIC_Rarity6.TabStop = False
        '
        'MatType6
        '
        Me.MatType6.AutoEllipsis = True
        Me.MatType6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatType6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType6.Location = New System.Drawing.Point(762, 328)
        Me.MatType6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MatType6.Name = "MatType6"
        Me.MatType6.Size = New System.Drawing.Size(165, 46)
        Me.MatType6.TabIndex = 1890
        Me.MatType6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaterialQTY5
        '
        Me.MaterialQTY5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialQTY5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY5.Location = New System.Drawing.Point(644, 272)
        Me.MaterialQTY5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MaterialQTY5.Name = "MaterialQTY5"
        Me.MaterialQTY5.Size = New System.Drawing.Size(120, 46)
        Me.MaterialQTY5.TabIndex = 1886
        Me.MaterialQTY5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rarity5
        '
        Me.Rarity5.AutoEllipsis = True
        Me.Rarity5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rarity5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity5.Location = New System.Drawing.Point(454, 272)
        Me.Rarity5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Rarity5.Name = "Rarity5"
        Me.Rarity5.Size = New System.Drawing.Size(188, 46)
        Me.Rarity5.TabIndex = 1887
        Me.Rarity5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Rarity5
        '
        Me.PIC_Rarity5.BackColor = System.Drawing.Color.Black
        Me.PIC_Rarity5.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Rarity5.Location = New System.Drawing.Point(8, 272)
        Me.PIC_Rarity5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Rarity5.Name = "PIC_Rarity5"
        Me.PIC_Rarity5.Size = New System.Drawing.Size(45, 46)
        Me.PIC_Rarity5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Rarity5.TabIndex = 1888
        Me.PIC_Rarity5.TabStop = False
        '
        'MatType5
        '
        Me.MatType5.AutoEllipsis = True
        Me.MatType5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatType5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType5.Location = New System.Drawing.Point(762, 272)
        Me.MatType5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MatType5.Name = "MatType5"
        Me.MatType5.Size = New System.Drawing.Size(165, 46)
        Me.MatType5.TabIndex = 1885
        Me.MatType5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaterialQTY4
        '
        Me.MaterialQTY4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialQTY4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY4.Location = New System.Drawing.Point(644, 217)
        Me.MaterialQTY4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MaterialQTY4.Name = "MaterialQTY4"
        Me.MaterialQTY4.Size = New System.Drawing.Size(120, 46)
        Me.MaterialQTY4.TabIndex = 1881
        Me.MaterialQTY4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rarity4
        '
        Me.Rarity4.AutoEllipsis = True
        Me.Rarity4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rarity4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity4.Location = New System.Drawing.Point(454, 217)
        Me.Rarity4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Rarity4.Name = "Rarity4"
        Me.Rarity4.Size = New System.Drawing.Size(188, 46)
        Me.Rarity4.TabIndex = 1882
        Me.Rarity4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Rarity4
        '
        Me.PIC_Rarity4.BackColor = System.Drawing.Color.Black
        Me.PIC_Rarity4.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Rarity4.Location = New System.Drawing.Point(8, 217)
        Me.PIC_Rarity4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Rarity4.Name = "PIC_Rarity4"
        Me.PIC_Rarity4.Size = New System.Drawing.Size(45, 46)
        Me.PIC_Rarity4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Rarity4.TabIndex = 1883
        Me.PIC_Rarity4.TabStop = False
        '
        'MatType4
        '
        Me.MatType4.AutoEllipsis = True
        Me.MatType4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatType4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType4.Location = New System.Drawing.Point(762, 217)
        Me.MatType4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MatType4.Name = "MatType4"
        Me.MatType4.Size = New System.Drawing.Size(165, 46)
        Me.MatType4.TabIndex = 1880
        Me.MatType4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaterialQTY3
        '
        Me.MaterialQTY3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialQTY3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY3.Location = New System.Drawing.Point(644, 162)
        Me.MaterialQTY3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MaterialQTY3.Name = "MaterialQTY3"
        Me.MaterialQTY3.Size = New System.Drawing.Size(120, 46)
        Me.MaterialQTY3.TabIndex = 1876
        Me.MaterialQTY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rarity3
        '
        Me.Rarity3.AutoEllipsis = True
        Me.Rarity3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rarity3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity3.Location = New System.Drawing.Point(454, 162)
        Me.Rarity3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Rarity3.Name = "Rarity3"
        Me.Rarity3.Size = New System.Drawing.Size(188, 46)
        Me.Rarity3.TabIndex = 1877
        Me.Rarity3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Rarity3
        '
        Me.PIC_Rarity3.BackColor = System.Drawing.Color.Black
        Me.PIC_Rarity3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Rarity3.Location = New System.Drawing.Point(8, 162)
        Me.PIC_Rarity3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Rarity3.Name = "PIC_Rarity3"
        Me.PIC_Rarity3.Size = New System.Drawing.Size(45, 46)
        Me.PIC_Rarity3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Rarity3.TabIndex = 1878
        Me.PIC_Rarity3.TabStop = False
        '
        'MatType3
        '
        Me.MatType3.AutoEllipsis = True
        Me.MatType3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatType3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType3.Location = New System.Drawing.Point(762, 162)
        Me.MatType3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MatType3.Name = "MatType3"
        Me.MatType3.Size = New System.Drawing.Size(165, 46)
        Me.MatType3.TabIndex = 1875
        Me.MatType3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaterialQTY2
        '
        Me.MaterialQTY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialQTY2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY2.Location = New System.Drawing.Point(644, 106)
        Me.MaterialQTY2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MaterialQTY2.Name = "MaterialQTY2"
        Me.MaterialQTY2.Size = New System.Drawing.Size(120, 46)
        Me.MaterialQTY2.TabIndex = 1871
        Me.MaterialQTY2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rarity2
        '
        Me.Rarity2.AutoEllipsis = True
        Me.Rarity2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rarity2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity2.Location = New System.Drawing.Point(454, 106)
        Me.Rarity2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Rarity2.Name = "Rarity2"
        Me.Rarity2.Size = New System.Drawing.Size(188, 46)
        Me.Rarity2.TabIndex = 1872
        Me.Rarity2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Rarity2
        '
        Me.PIC_Rarity2.BackColor = System.Drawing.Color.Black
        Me.PIC_Rarity2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Rarity2.Location = New System.Drawing.Point(8, 106)
        Me.PIC_Rarity2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Rarity2.Name = "PIC_Rarity2"
        Me.PIC_Rarity2.Size = New System.Drawing.Size(45, 46)
        Me.PIC_Rarity2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Rarity2.TabIndex = 1873
        Me.PIC_Rarity2.TabStop = False
        '
        'MatType2
        '
        Me.MatType2.AutoEllipsis = True
        Me.MatType2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatType2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType2.Location = New System.Drawing.Point(762, 106)
        Me.MatType2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MatType2.Name = "MatType2"
        Me.MatType2.Size = New System.Drawing.Size(165, 46)
        Me.MatType2.TabIndex = 1870
        Me.MatType2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaterialQTY1
        '
        Me.MaterialQTY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialQTY1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MaterialQTY1.Location = New System.Drawing.Point(644, 51)
        Me.MaterialQTY1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MaterialQTY1.Name = "MaterialQTY1"
        Me.MaterialQTY1.Size = New System.Drawing.Size(120, 46)
        Me.MaterialQTY1.TabIndex = 1285
        Me.MaterialQTY1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rarity1
        '
        Me.Rarity1.AutoEllipsis = True
        Me.Rarity1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rarity1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rarity1.Location = New System.Drawing.Point(454, 51)
        Me.Rarity1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Rarity1.Name = "Rarity1"
        Me.Rarity1.Size = New System.Drawing.Size(188, 46)
        Me.Rarity1.TabIndex = 1295
        Me.Rarity1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Rarity1
        '
        Me.PIC_Rarity1.BackColor = System.Drawing.Color.Black
        Me.PIC_Rarity1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Rarity1.Location = New System.Drawing.Point(8, 51)
        Me.PIC_Rarity1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_Rarity1.Name = "PIC_Rarity1"
        Me.PIC_Rarity1.Size = New System.Drawing.Size(45, 46)
        Me.PIC_Rarity1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Rarity1.TabIndex = 1868
        Me.PIC_Rarity1.TabStop = False
        '
        'SRT_Mat_Name
        '
        Me.SRT_Mat_Name.BackColor = System.Drawing.Color.Black
        Me.SRT_Mat_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Mat_Name.ForeColor = System.Drawing.Color.White
        Me.SRT_Mat_Name.Location = New System.Drawing.Point(62, 9)
        Me.SRT_Mat_Name.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Mat_Name.Name = "SRT_Mat_Name"
        Me.SRT_Mat_Name.Size = New System.Drawing.Size(384, 31)
        Me.SRT_Mat_Name.TabIndex = 1262
        Me.SRT_Mat_Name.Text = "MATERIAL LOADED [100]"
        Me.SRT_Mat_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Mat_Rarity
        '
        Me.SRT_Mat_Rarity.BackColor = System.Drawing.Color.Black
        Me.SRT_Mat_Rarity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Mat_Rarity.ForeColor = System.Drawing.Color.White
        Me.SRT_Mat_Rarity.Location = New System.Drawing.Point(454, 9)
        Me.SRT_Mat_Rarity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Mat_Rarity.Name = "SRT_Mat_Rarity"
        Me.SRT_Mat_Rarity.Size = New System.Drawing.Size(188, 31)
        Me.SRT_Mat_Rarity.TabIndex = 1284
        Me.SRT_Mat_Rarity.Text = "RARITY"
        Me.SRT_Mat_Rarity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Mat_Type
        '
        Me.SRT_Mat_Type.BackColor = System.Drawing.Color.Black
        Me.SRT_Mat_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Mat_Type.ForeColor = System.Drawing.Color.White
        Me.SRT_Mat_Type.Location = New System.Drawing.Point(765, 9)
        Me.SRT_Mat_Type.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Mat_Type.Name = "SRT_Mat_Type"
        Me.SRT_Mat_Type.Size = New System.Drawing.Size(162, 31)
        Me.SRT_Mat_Type.TabIndex = 1263
        Me.SRT_Mat_Type.Text = "TYPE"
        Me.SRT_Mat_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Mat_Qty
        '
        Me.SRT_Mat_Qty.BackColor = System.Drawing.Color.Black
        Me.SRT_Mat_Qty.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Mat_Qty.ForeColor = System.Drawing.Color.White
        Me.SRT_Mat_Qty.Location = New System.Drawing.Point(644, 9)
        Me.SRT_Mat_Qty.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.SRT_Mat_Qty.Name = "SRT_Mat_Qty"
        Me.SRT_Mat_Qty.Size = New System.Drawing.Size(112, 31)
        Me.SRT_Mat_Qty.TabIndex = 1283
        Me.SRT_Mat_Qty.Text = "QTY"
        Me.SRT_Mat_Qty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_Material
        '
        Me.SB_Material.LargeChange = 1
        Me.SB_Material.Location = New System.Drawing.Point(939, 51)
        Me.SB_Material.Name = "SB_Material"
        Me.SB_Material.Size = New System.Drawing.Size(14, 378)
        Me.SB_Material.TabIndex = 1260
        '
        'MatType1
        '
        Me.MatType1.AutoEllipsis = True
        Me.MatType1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatType1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MatType1.Location = New System.Drawing.Point(762, 51)
        Me.MatType1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.MatType1.Name = "MatType1"
        Me.MatType1.Size = New System.Drawing.Size(165, 46)
        Me.MatType1.TabIndex = 1264
        Me.MatType1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Material7
        '
        Me.Material7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material7.Location = New System.Drawing.Point(62, 383)
        Me.Material7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Material7.Name = "Material7"
        Me.Material7.Size = New System.Drawing.Size(866, 46)
        Me.Material7.TabIndex = 1894
        Me.Material7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Material6
        '
        Me.Material6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material6.Location = New System.Drawing.Point(62, 328)
        Me.Material6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Material6.Name = "Material6"
        Me.Material6.Size = New System.Drawing.Size(866, 46)
        Me.Material6.TabIndex = 1889
        Me.Material6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Material5
        '
        Me.Material5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material5.Location = New System.Drawing.Point(62, 272)
        Me.Material5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Material5.Name = "Material5"
        Me.Material5.Size = New System.Drawing.Size(866, 46)
        Me.Material5.TabIndex = 1884
        Me.Material5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Material4
        '
        Me.Material4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material4.Location = New System.Drawing.Point(62, 217)
        Me.Material4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Material4.Name = "Material4"
        Me.Material4.Size = New System.Drawing.Size(866, 46)
        Me.Material4.TabIndex = 1879
        Me.Material4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Material3
        '
        Me.Material3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material3.Location = New System.Drawing.Point(62, 162)
        Me.Material3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Material3.Name = "Material3"
        Me.Material3.Size = New System.Drawing.Size(866, 46)
        Me.Material3.TabIndex = 1874
        Me.Material3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Material2
        '
        Me.Material2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material2.Location = New System.Drawing.Point(62, 106)
        Me.Material2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Material2.Name = "Material2"
        Me.Material2.Size = New System.Drawing.Size(866, 46)
        Me.Material2.TabIndex = 1869
        Me.Material2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Material1
        '
        Me.Material1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material1.Location = New System.Drawing.Point(62, 51)
        Me.Material1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Material1.Name = "Material1"
        Me.Material1.Size = New System.Drawing.Size(866, 46)
        Me.Material1.TabIndex = 1261
        Me.Material1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Material_Highlight
        '
        Me.Material_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Material_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Material_Highlight.Location = New System.Drawing.Point(58, 48)
        Me.Material_Highlight.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Material_Highlight.Name = "Material_Highlight"
        Me.Material_Highlight.Size = New System.Drawing.Size(872, 52)
        Me.Material_Highlight.TabIndex = 1305
        Me.Material_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.Black
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Control.Image = My.Resources.Resources.Options
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(44, 45)
        Me.BTN_Control.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Control.TabIndex = 1866
        Me.BTN_Control.TabStop = False
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.Black
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Hide.Image = My.Resources.Resources.close
        Me.BTN_Hide.Location = New System.Drawing.Point(930, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(44, 45)
        Me.BTN_Hide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Hide.TabIndex = 1867
        Me.BTN_Hide.TabStop = False
        '
        'Bar3
        '
        Me.Bar3.BackColor = System.Drawing.Color.Black
        Me.Bar3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar3.ForeColor = System.Drawing.Color.White
        Me.Bar3.Image = My.Resources.Resources._3DHBar
        Me.Bar3.Location = New System.Drawing.Point(732, 485)
        Me.Bar3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(36, 77)
        Me.Bar3.TabIndex = 1844
        Me.Bar3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar2
        '
        Me.Bar2.BackColor = System.Drawing.Color.Black
        Me.Bar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.ForeColor = System.Drawing.Color.White
        Me.Bar2.Image = My.Resources.Resources._3DHBar
        Me.Bar2.Location = New System.Drawing.Point(470, 485)
        Me.Bar2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(36, 77)
        Me.Bar2.TabIndex = 1838
        Me.Bar2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar1
        '
        Me.Bar1.BackColor = System.Drawing.Color.Black
        Me.Bar1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.ForeColor = System.Drawing.Color.White
        Me.Bar1.Image = My.Resources.Resources._3DHBar
        Me.Bar1.Location = New System.Drawing.Point(207, 485)
        Me.Bar1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(36, 77)
        Me.Bar1.TabIndex = 1837
        Me.Bar1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Indicator
        '
        Me.Menu_Indicator.BackColor = System.Drawing.Color.Black
        Me.Menu_Indicator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Menu_Indicator.Cursor = System.Windows.Forms.Cursors.Default
        Me.Menu_Indicator.Image = My.Resources.Resources._3DBar
        Me.Menu_Indicator.Location = New System.Drawing.Point(352, 9)
        Me.Menu_Indicator.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Menu_Indicator.Name = "Menu_Indicator"
        Me.Menu_Indicator.Size = New System.Drawing.Size(50, 27)
        Me.Menu_Indicator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Menu_Indicator.TabIndex = 1870
        Me.Menu_Indicator.TabStop = False
        '
        'BTN_Cargo_BotLine
        '
        Me.BTN_Cargo_BotLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Cargo_BotLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Cargo_BotLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_Cargo_BotLine.Location = New System.Drawing.Point(368, 557)
        Me.BTN_Cargo_BotLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Cargo_BotLine.Name = "BTN_Cargo_BotLine"
        Me.BTN_Cargo_BotLine.Size = New System.Drawing.Size(240, 3)
        Me.BTN_Cargo_BotLine.TabIndex = 1954
        Me.BTN_Cargo_BotLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Cargo_TopLine
        '
        Me.BTN_Cargo_TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Cargo_TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Cargo_TopLine.ForeColor = System.Drawing.Color.Black
        Me.BTN_Cargo_TopLine.Location = New System.Drawing.Point(368, 525)
        Me.BTN_Cargo_TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Cargo_TopLine.Name = "BTN_Cargo_TopLine"
        Me.BTN_Cargo_TopLine.Size = New System.Drawing.Size(240, 2)
        Me.BTN_Cargo_TopLine.TabIndex = 1953
        Me.BTN_Cargo_TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Cargo
        '
        Me.TXT_Cargo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Cargo.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Cargo.ForeColor = System.Drawing.Color.Black
        Me.TXT_Cargo.Location = New System.Drawing.Point(41, 6)
        Me.TXT_Cargo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Cargo.Name = "TXT_Cargo"
        Me.TXT_Cargo.Size = New System.Drawing.Size(256, 20)
        Me.TXT_Cargo.TabIndex = 1262
        Me.TXT_Cargo.Text = "CARGO LOADED [100/100]"
        Me.TXT_Cargo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Value
        '
        Me.TXT_Value.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Value.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Value.ForeColor = System.Drawing.Color.Black
        Me.TXT_Value.Location = New System.Drawing.Point(303, 6)
        Me.TXT_Value.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Value.Name = "TXT_Value"
        Me.TXT_Value.Size = New System.Drawing.Size(120, 20)
        Me.TXT_Value.TabIndex = 1284
        Me.TXT_Value.Text = "VALUE"
        Me.TXT_Value.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Cargo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(975, 562)
        Me.Controls.Add(Me.FRM_Commodities)
        Me.Controls.Add(Me.FRM_Materials)
        Me.Controls.Add(Me.BTN_Cargo_BotLine)
        Me.Controls.Add(Me.BTN_Cargo_TopLine)
        Me.Controls.Add(Me.BTN_Cargo)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.BTN_Materials)
        Me.Controls.Add(Me.Bar3)
        Me.Controls.Add(Me.BTN_Commodities)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.Bar2)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.Menu_Indicator)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Cargo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = "650; 365"
        Me.Text = "Panel Cargo"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.FRM_Commodities.ResumeLayout(False)
        CType(Me.BTN_Delete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cat7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cat6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cat5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cat4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cat3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cat2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cat1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Materials.ResumeLayout(False)
        CType(Me.PIC_Rarity7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Rarity6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Rarity5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Rarity4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Rarity3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Rarity2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Rarity1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Control, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Hide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Menu_Indicator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
