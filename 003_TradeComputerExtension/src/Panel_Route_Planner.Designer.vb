Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'Sort_DataAge
        '
        Sort_DataAge.Text = "DATA AGE"
        Sort_DataAge.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Station5
        '
        TS_Station5.AutoEllipsis = True
        TS_Station5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Station5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Station5.ForeColor = Color.White
        TS_Station5.Location = New Point(308, 303)
        TS_Station5.Margin = New Padding(6, 0, 6, 0)
        TS_Station5.Name = "TS_Station5"
        TS_Station5.Size = New Size(300, 31)
        TS_Station5.TabIndex = 1044
        TS_Station5.TextAlign = ContentAlignment.MiddleLeft
        '
        'Sort_Discount_Icon
        '
        Sort_Discount_Icon.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Sort_Discount_Icon.Font = New Font("Wingdings 3", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        Sort_Discount_Icon.ForeColor = Color.Black
        Sort_Discount_Icon.Location = New Point(2152, 75)
        Sort_Discount_Icon.Margin = New Padding(6, 0, 6, 0)
        Sort_Discount_Icon.Name = "Sort_Discount_Icon"
        Sort_Discount_Icon.Size = New Size(30, 28)
        Sort_Discount_Icon.TabIndex = 1072
        Sort_Discount_Icon.Text = "q"
        Sort_Discount_Icon.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Eco_Icon
        '
        Sort_Eco_Icon.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Sort_Eco_Icon.Font = New Font("Wingdings 3", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        Sort_Eco_Icon.ForeColor = Color.Black
        Sort_Eco_Icon.Location = New Point(1468, 75)
        Sort_Eco_Icon.Margin = New Padding(6, 0, 6, 0)
        Sort_Eco_Icon.Name = "Sort_Eco_Icon"
        Sort_Eco_Icon.Size = New Size(30, 28)
        Sort_Eco_Icon.TabIndex = 1071
        Sort_Eco_Icon.Text = "q"
        Sort_Eco_Icon.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Alleg_Icon
        '
        Sort_Alleg_Icon.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Sort_Alleg_Icon.Font = New Font("Wingdings 3", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        Sort_Alleg_Icon.ForeColor = Color.Black
        Sort_Alleg_Icon.Location = New Point(1016, 75)
        Sort_Alleg_Icon.Margin = New Padding(6, 0, 6, 0)
        Sort_Alleg_Icon.Name = "Sort_Alleg_Icon"
        Sort_Alleg_Icon.Size = New Size(30, 28)
        Sort_Alleg_Icon.TabIndex = 1070
        Sort_Alleg_Icon.Text = "q"
        Sort_Alleg_Icon.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Station_Icon
        '
        Sort_Station_Icon.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Sort_Station_Icon.Font = New Font("Wingdings 3", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        Sort_Station_Icon.ForeColor = Color.Black
        Sort_Station_Icon.Location = New Point(578, 75)
        Sort_Station_Icon.Margin = New Padding(6, 0, 6, 0)
        Sort_Station_Icon.Name = "Sort_Station_Icon"
        Sort_Station_Icon.Size = New Size(30, 28)
        Sort_Station_Icon.TabIndex = 1069
        Sort_Station_Icon.Text = "q"
        Sort_Station_Icon.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Star_Icon
        '
        Sort_Star_Icon.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Sort_Star_Icon.Font = New Font("Wingdings 3", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        Sort_Star_Icon.ForeColor = Color.Black
        Sort_Star_Icon.Location = New Point(266, 75)
        Sort_Star_Icon.Margin = New Padding(6, 0, 6, 0)
        Sort_Star_Icon.Name = "Sort_Star_Icon"
        Sort_Star_Icon.Size = New Size(30, 28)
        Sort_Star_Icon.TabIndex = 1068
        Sort_Star_Icon.Text = "q"
        Sort_Star_Icon.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Scrollbar
        '
        TS_Scrollbar.LargeChange = 1
        TS_Scrollbar.Location = New Point(2322, 118)
        TS_Scrollbar.Name = "TS_Scrollbar"
        TS_Scrollbar.Size = New Size(25, 445)
        TS_Scrollbar.TabIndex = 1033
        '
        'TS_Discount10
        '
        TS_Discount10.AutoEllipsis = True
        TS_Discount10.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount10.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount10.ForeColor = Color.White
        TS_Discount10.Location = New Point(2058, 534)
        TS_Discount10.Margin = New Padding(6, 0, 6, 0)
        TS_Discount10.Name = "TS_Discount10"
        TS_Discount10.Size = New Size(123, 31)
        TS_Discount10.TabIndex = 1043
        TS_Discount10.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist10
        '
        TS_EDist10.AutoEllipsis = True
        TS_EDist10.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist10.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist10.ForeColor = Color.White
        TS_EDist10.Location = New Point(1784, 534)
        TS_EDist10.Margin = New Padding(6, 0, 6, 0)
        TS_EDist10.Name = "TS_EDist10"
        TS_EDist10.Size = New Size(129, 31)
        TS_EDist10.TabIndex = 1043
        TS_EDist10.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Discount9
        '
        TS_Discount9.AutoEllipsis = True
        TS_Discount9.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount9.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount9.ForeColor = Color.White
        TS_Discount9.Location = New Point(2058, 488)
        TS_Discount9.Margin = New Padding(6, 0, 6, 0)
        TS_Discount9.Name = "TS_Discount9"
        TS_Discount9.Size = New Size(123, 31)
        TS_Discount9.TabIndex = 1042
        TS_Discount9.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg10
        '
        TS_Alleg10.AutoEllipsis = True
        TS_Alleg10.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg10.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg10.ForeColor = Color.White
        TS_Alleg10.Location = New Point(880, 534)
        TS_Alleg10.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg10.Name = "TS_Alleg10"
        TS_Alleg10.Size = New Size(165, 31)
        TS_Alleg10.TabIndex = 1043
        TS_Alleg10.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Discount8
        '
        TS_Discount8.AutoEllipsis = True
        TS_Discount8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount8.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount8.ForeColor = Color.White
        TS_Discount8.Location = New Point(2058, 442)
        TS_Discount8.Margin = New Padding(6, 0, 6, 0)
        TS_Discount8.Name = "TS_Discount8"
        TS_Discount8.Size = New Size(123, 31)
        TS_Discount8.TabIndex = 1041
        TS_Discount8.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist9
        '
        TS_EDist9.AutoEllipsis = True
        TS_EDist9.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist9.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist9.ForeColor = Color.White
        TS_EDist9.Location = New Point(1784, 488)
        TS_EDist9.Margin = New Padding(6, 0, 6, 0)
        TS_EDist9.Name = "TS_EDist9"
        TS_EDist9.Size = New Size(129, 31)
        TS_EDist9.TabIndex = 1042
        TS_EDist9.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Discount7
        '
        TS_Discount7.AutoEllipsis = True
        TS_Discount7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount7.ForeColor = Color.White
        TS_Discount7.Location = New Point(2058, 395)
        TS_Discount7.Margin = New Padding(6, 0, 6, 0)
        TS_Discount7.Name = "TS_Discount7"
        TS_Discount7.Size = New Size(123, 31)
        TS_Discount7.TabIndex = 1040
        TS_Discount7.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco10
        '
        TS_Eco10.AutoEllipsis = True
        TS_Eco10.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco10.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco10.ForeColor = Color.White
        TS_Eco10.Location = New Point(1184, 534)
        TS_Eco10.Margin = New Padding(6, 0, 6, 0)
        TS_Eco10.Name = "TS_Eco10"
        TS_Eco10.Size = New Size(315, 31)
        TS_Eco10.TabIndex = 1065
        TS_Eco10.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Discount6
        '
        TS_Discount6.AutoEllipsis = True
        TS_Discount6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount6.ForeColor = Color.White
        TS_Discount6.Location = New Point(2058, 349)
        TS_Discount6.Margin = New Padding(6, 0, 6, 0)
        TS_Discount6.Name = "TS_Discount6"
        TS_Discount6.Size = New Size(123, 31)
        TS_Discount6.TabIndex = 1039
        TS_Discount6.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist8
        '
        TS_EDist8.AutoEllipsis = True
        TS_EDist8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist8.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist8.ForeColor = Color.White
        TS_EDist8.Location = New Point(1784, 442)
        TS_EDist8.Margin = New Padding(6, 0, 6, 0)
        TS_EDist8.Name = "TS_EDist8"
        TS_EDist8.Size = New Size(129, 31)
        TS_EDist8.TabIndex = 1041
        TS_EDist8.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Discount5
        '
        TS_Discount5.AutoEllipsis = True
        TS_Discount5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount5.ForeColor = Color.White
        TS_Discount5.Location = New Point(2058, 303)
        TS_Discount5.Margin = New Padding(6, 0, 6, 0)
        TS_Discount5.Name = "TS_Discount5"
        TS_Discount5.Size = New Size(123, 31)
        TS_Discount5.TabIndex = 1038
        TS_Discount5.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg9
        '
        TS_Alleg9.AutoEllipsis = True
        TS_Alleg9.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg9.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg9.ForeColor = Color.White
        TS_Alleg9.Location = New Point(880, 488)
        TS_Alleg9.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg9.Name = "TS_Alleg9"
        TS_Alleg9.Size = New Size(165, 31)
        TS_Alleg9.TabIndex = 1042
        TS_Alleg9.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Discount4
        '
        TS_Discount4.AutoEllipsis = True
        TS_Discount4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount4.ForeColor = Color.White
        TS_Discount4.Location = New Point(2058, 257)
        TS_Discount4.Margin = New Padding(6, 0, 6, 0)
        TS_Discount4.Name = "TS_Discount4"
        TS_Discount4.Size = New Size(123, 31)
        TS_Discount4.TabIndex = 1037
        TS_Discount4.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist7
        '
        TS_EDist7.AutoEllipsis = True
        TS_EDist7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist7.ForeColor = Color.White
        TS_EDist7.Location = New Point(1784, 395)
        TS_EDist7.Margin = New Padding(6, 0, 6, 0)
        TS_EDist7.Name = "TS_EDist7"
        TS_EDist7.Size = New Size(129, 31)
        TS_EDist7.TabIndex = 1040
        TS_EDist7.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Discount3
        '
        TS_Discount3.AutoEllipsis = True
        TS_Discount3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount3.ForeColor = Color.White
        TS_Discount3.Location = New Point(2058, 211)
        TS_Discount3.Margin = New Padding(6, 0, 6, 0)
        TS_Discount3.Name = "TS_Discount3"
        TS_Discount3.Size = New Size(123, 31)
        TS_Discount3.TabIndex = 1036
        TS_Discount3.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Alleg
        '
        Sort_Alleg.BackColor = Color.Black
        Sort_Alleg.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Sort_Alleg.ForeColor = Color.White
        Sort_Alleg.Location = New Point(880, 74)
        Sort_Alleg.Margin = New Padding(6, 0, 6, 0)
        Sort_Alleg.Name = "Sort_Alleg"
        Sort_Alleg.Size = New Size(165, 31)
        Sort_Alleg.TabIndex = 1055
        Sort_Alleg.Text = "ALLEGIANCE"
        Sort_Alleg.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Discount2
        '
        TS_Discount2.AutoEllipsis = True
        TS_Discount2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount2.ForeColor = Color.White
        TS_Discount2.Location = New Point(2058, 165)
        TS_Discount2.Margin = New Padding(6, 0, 6, 0)
        TS_Discount2.Name = "TS_Discount2"
        TS_Discount2.Size = New Size(123, 31)
        TS_Discount2.TabIndex = 1035
        TS_Discount2.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist6
        '
        TS_EDist6.AutoEllipsis = True
        TS_EDist6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist6.ForeColor = Color.White
        TS_EDist6.Location = New Point(1784, 349)
        TS_EDist6.Margin = New Padding(6, 0, 6, 0)
        TS_EDist6.Name = "TS_EDist6"
        TS_EDist6.Size = New Size(129, 31)
        TS_EDist6.TabIndex = 1039
        TS_EDist6.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Discount1
        '
        TS_Discount1.AutoEllipsis = True
        TS_Discount1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Discount1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Discount1.ForeColor = Color.White
        TS_Discount1.Location = New Point(2058, 118)
        TS_Discount1.Margin = New Padding(6, 0, 6, 0)
        TS_Discount1.Name = "TS_Discount1"
        TS_Discount1.Size = New Size(123, 31)
        TS_Discount1.TabIndex = 1034
        TS_Discount1.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg8
        '
        TS_Alleg8.AutoEllipsis = True
        TS_Alleg8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg8.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg8.ForeColor = Color.White
        TS_Alleg8.Location = New Point(880, 442)
        TS_Alleg8.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg8.Name = "TS_Alleg8"
        TS_Alleg8.Size = New Size(165, 31)
        TS_Alleg8.TabIndex = 1041
        TS_Alleg8.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Discount
        '
        Sort_Discount.BackColor = Color.Black
        Sort_Discount.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Sort_Discount.ForeColor = Color.White
        Sort_Discount.Location = New Point(2060, 74)
        Sort_Discount.Margin = New Padding(6, 0, 6, 0)
        Sort_Discount.Name = "Sort_Discount"
        Sort_Discount.Size = New Size(123, 31)
        Sort_Discount.TabIndex = 1033
        Sort_Discount.Text = "DISCOUNT"
        Sort_Discount.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_EDist5
        '
        TS_EDist5.AutoEllipsis = True
        TS_EDist5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist5.ForeColor = Color.White
        TS_EDist5.Location = New Point(1784, 303)
        TS_EDist5.Margin = New Padding(6, 0, 6, 0)
        TS_EDist5.Name = "TS_EDist5"
        TS_EDist5.Size = New Size(129, 31)
        TS_EDist5.TabIndex = 1038
        TS_EDist5.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco9
        '
        TS_Eco9.AutoEllipsis = True
        TS_Eco9.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco9.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco9.ForeColor = Color.White
        TS_Eco9.Location = New Point(1184, 488)
        TS_Eco9.Margin = New Padding(6, 0, 6, 0)
        TS_Eco9.Name = "TS_Eco9"
        TS_Eco9.Size = New Size(315, 31)
        TS_Eco9.TabIndex = 1064
        TS_Eco9.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist4
        '
        TS_EDist4.AutoEllipsis = True
        TS_EDist4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist4.ForeColor = Color.White
        TS_EDist4.Location = New Point(1784, 257)
        TS_EDist4.Margin = New Padding(6, 0, 6, 0)
        TS_EDist4.Name = "TS_EDist4"
        TS_EDist4.Size = New Size(129, 31)
        TS_EDist4.TabIndex = 1037
        TS_EDist4.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg7
        '
        TS_Alleg7.AutoEllipsis = True
        TS_Alleg7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg7.ForeColor = Color.White
        TS_Alleg7.Location = New Point(880, 395)
        TS_Alleg7.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg7.Name = "TS_Alleg7"
        TS_Alleg7.Size = New Size(165, 31)
        TS_Alleg7.TabIndex = 1040
        TS_Alleg7.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist3
        '
        TS_EDist3.AutoEllipsis = True
        TS_EDist3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist3.ForeColor = Color.White
        TS_EDist3.Location = New Point(1784, 211)
        TS_EDist3.Margin = New Padding(6, 0, 6, 0)
        TS_EDist3.Name = "TS_EDist3"
        TS_EDist3.Size = New Size(129, 31)
        TS_EDist3.TabIndex = 1036
        TS_EDist3.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco1
        '
        TS_Eco1.AutoEllipsis = True
        TS_Eco1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco1.ForeColor = Color.White
        TS_Eco1.Location = New Point(1184, 118)
        TS_Eco1.Margin = New Padding(6, 0, 6, 0)
        TS_Eco1.Name = "TS_Eco1"
        TS_Eco1.Size = New Size(315, 31)
        TS_Eco1.TabIndex = 1056
        TS_Eco1.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist2
        '
        TS_EDist2.AutoEllipsis = True
        TS_EDist2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist2.ForeColor = Color.White
        TS_EDist2.Location = New Point(1784, 165)
        TS_EDist2.Margin = New Padding(6, 0, 6, 0)
        TS_EDist2.Name = "TS_EDist2"
        TS_EDist2.Size = New Size(129, 31)
        TS_EDist2.TabIndex = 1035
        TS_EDist2.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg6
        '
        TS_Alleg6.AutoEllipsis = True
        TS_Alleg6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg6.ForeColor = Color.White
        TS_Alleg6.Location = New Point(880, 349)
        TS_Alleg6.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg6.Name = "TS_Alleg6"
        TS_Alleg6.Size = New Size(165, 31)
        TS_Alleg6.TabIndex = 1039
        TS_Alleg6.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_EDist1
        '
        TS_EDist1.AutoEllipsis = True
        TS_EDist1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_EDist1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_EDist1.ForeColor = Color.White
        TS_EDist1.Location = New Point(1784, 118)
        TS_EDist1.Margin = New Padding(6, 0, 6, 0)
        TS_EDist1.Name = "TS_EDist1"
        TS_EDist1.Size = New Size(129, 31)
        TS_EDist1.TabIndex = 1034
        TS_EDist1.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco8
        '
        TS_Eco8.AutoEllipsis = True
        TS_Eco8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco8.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco8.ForeColor = Color.White
        TS_Eco8.Location = New Point(1184, 442)
        TS_Eco8.Margin = New Padding(6, 0, 6, 0)
        TS_Eco8.Name = "TS_Eco8"
        TS_Eco8.Size = New Size(315, 31)
        TS_Eco8.TabIndex = 1063
        TS_Eco8.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_EDist
        '
        Sort_EDist.BackColor = Color.Black
        Sort_EDist.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Sort_EDist.ForeColor = Color.White
        Sort_EDist.Location = New Point(1784, 74)
        Sort_EDist.Margin = New Padding(6, 0, 6, 0)
        Sort_EDist.Name = "Sort_EDist"
        Sort_EDist.Size = New Size(129, 31)
        Sort_EDist.TabIndex = 1033
        Sort_EDist.Text = "LY LEFT"
        Sort_EDist.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Alleg5
        '
        TS_Alleg5.AutoEllipsis = True
        TS_Alleg5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg5.ForeColor = Color.White
        TS_Alleg5.Location = New Point(880, 303)
        TS_Alleg5.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg5.Name = "TS_Alleg5"
        TS_Alleg5.Size = New Size(165, 31)
        TS_Alleg5.TabIndex = 1038
        TS_Alleg5.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco2
        '
        TS_Eco2.AutoEllipsis = True
        TS_Eco2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco2.ForeColor = Color.White
        TS_Eco2.Location = New Point(1184, 165)
        TS_Eco2.Margin = New Padding(6, 0, 6, 0)
        TS_Eco2.Name = "TS_Eco2"
        TS_Eco2.Size = New Size(315, 31)
        TS_Eco2.TabIndex = 1057
        TS_Eco2.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg4
        '
        TS_Alleg4.AutoEllipsis = True
        TS_Alleg4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg4.ForeColor = Color.White
        TS_Alleg4.Location = New Point(880, 257)
        TS_Alleg4.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg4.Name = "TS_Alleg4"
        TS_Alleg4.Size = New Size(165, 31)
        TS_Alleg4.TabIndex = 1037
        TS_Alleg4.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco7
        '
        TS_Eco7.AutoEllipsis = True
        TS_Eco7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco7.ForeColor = Color.White
        TS_Eco7.Location = New Point(1184, 395)
        TS_Eco7.Margin = New Padding(6, 0, 6, 0)
        TS_Eco7.Name = "TS_Eco7"
        TS_Eco7.Size = New Size(315, 31)
        TS_Eco7.TabIndex = 1062
        TS_Eco7.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg3
        '
        TS_Alleg3.AutoEllipsis = True
        TS_Alleg3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg3.ForeColor = Color.White
        TS_Alleg3.Location = New Point(880, 211)
        TS_Alleg3.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg3.Name = "TS_Alleg3"
        TS_Alleg3.Size = New Size(165, 31)
        TS_Alleg3.TabIndex = 1036
        TS_Alleg3.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco3
        '
        TS_Eco3.AutoEllipsis = True
        TS_Eco3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco3.ForeColor = Color.White
        TS_Eco3.Location = New Point(1184, 211)
        TS_Eco3.Margin = New Padding(6, 0, 6, 0)
        TS_Eco3.Name = "TS_Eco3"
        TS_Eco3.Size = New Size(315, 31)
        TS_Eco3.TabIndex = 1058
        TS_Eco3.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg2
        '
        TS_Alleg2.AutoEllipsis = True
        TS_Alleg2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg2.ForeColor = Color.White
        TS_Alleg2.Location = New Point(880, 165)
        TS_Alleg2.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg2.Name = "TS_Alleg2"
        TS_Alleg2.Size = New Size(165, 31)
        TS_Alleg2.TabIndex = 1035
        TS_Alleg2.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco6
        '
        TS_Eco6.AutoEllipsis = True
        TS_Eco6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco6.ForeColor = Color.White
        TS_Eco6.Location = New Point(1184, 349)
        TS_Eco6.Margin = New Padding(6, 0, 6, 0)
        TS_Eco6.Name = "TS_Eco6"
        TS_Eco6.Size = New Size(315, 31)
        TS_Eco6.TabIndex = 1061
        TS_Eco6.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Alleg1
        '
        TS_Alleg1.AutoEllipsis = True
        TS_Alleg1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Alleg1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Alleg1.ForeColor = Color.White
        TS_Alleg1.Location = New Point(880, 118)
        TS_Alleg1.Margin = New Padding(6, 0, 6, 0)
        TS_Alleg1.Name = "TS_Alleg1"
        TS_Alleg1.Size = New Size(165, 31)
        TS_Alleg1.TabIndex = 1034
        TS_Alleg1.TextAlign = ContentAlignment.MiddleCenter
        '
        'TS_Eco4
        '
        TS_Eco4.AutoEllipsis = True
        TS_Eco4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco4.ForeColor = Color.White
        TS_Eco4.Location = New Point(1184, 257)
        TS_Eco4.Margin = New Padding(6, 0, 6, 0)
        TS_Eco4.Name = "TS_Eco4"
        TS_Eco4.Size = New Size(315, 31)
        TS_Eco4.TabIndex = 1059
        TS_Eco4.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Eco
        '
        Sort_Eco.BackColor = Color.Black
        Sort_Eco.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Sort_Eco.ForeColor = Color.White
        Sort_Eco.Location = New Point(1184, 74)
        Sort_Eco.Margin = New Padding(6, 0, 6, 0)
        Sort_Eco.Name = "Sort_Eco"
        Sort_Eco.Size = New Size(315, 31)
        Sort_Eco.TabIndex = 1033
        Sort_Eco.Text = "ECONOMY"
        Sort_Eco.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Eco5
        '
        TS_Eco5.AutoEllipsis = True
        TS_Eco5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Eco5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Eco5.ForeColor = Color.White
        TS_Eco5.Location = New Point(1184, 303)
        TS_Eco5.Margin = New Padding(6, 0, 6, 0)
        TS_Eco5.Name = "TS_Eco5"
        TS_Eco5.Size = New Size(315, 31)
        TS_Eco5.TabIndex = 1060
        TS_Eco5.TextAlign = ContentAlignment.MiddleCenter
        '
        'Sort_Star
        '
        Sort_Star.BackColor = Color.Black
        Sort_Star.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Sort_Star.ForeColor = Color.White
        Sort_Star.Location = New Point(18, 74)
        Sort_Star.Margin = New Padding(6, 0, 6, 0)
        Sort_Star.Name = "Sort_Star"
        Sort_Star.Size = New Size(278, 31)
        Sort_Star.TabIndex = 1033
        Sort_Star.Text = "STAR SYSTEM NAME"
        Sort_Star.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star10
        '
        TS_Star10.AutoEllipsis = True
        TS_Star10.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star10.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star10.ForeColor = Color.White
        TS_Star10.Location = New Point(18, 534)
        TS_Star10.Margin = New Padding(6, 0, 6, 0)
        TS_Star10.Name = "TS_Star10"
        TS_Star10.Size = New Size(2290, 31)
        TS_Star10.TabIndex = 1053
        TS_Star10.TextAlign = ContentAlignment.MiddleLeft
        '
        'Sort_Station
        '
        Sort_Station.BackColor = Color.Black
        Sort_Station.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Sort_Station.ForeColor = Color.White
        Sort_Station.Location = New Point(308, 74)
        Sort_Station.Margin = New Padding(6, 0, 6, 0)
        Sort_Station.Name = "Sort_Station"
        Sort_Station.Size = New Size(300, 31)
        Sort_Station.TabIndex = 1034
        Sort_Station.Text = "TRADE STATION NAME"
        Sort_Station.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star1
        '
        TS_Star1.AutoEllipsis = True
        TS_Star1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star1.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star1.ForeColor = Color.White
        TS_Star1.Location = New Point(18, 118)
        TS_Star1.Margin = New Padding(6, 0, 6, 0)
        TS_Star1.Name = "TS_Star1"
        TS_Star1.Size = New Size(2290, 31)
        TS_Star1.TabIndex = 1035
        TS_Star1.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star9
        '
        TS_Star9.AutoEllipsis = True
        TS_Star9.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star9.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star9.ForeColor = Color.White
        TS_Star9.Location = New Point(18, 488)
        TS_Star9.Margin = New Padding(6, 0, 6, 0)
        TS_Star9.Name = "TS_Star9"
        TS_Star9.Size = New Size(2290, 31)
        TS_Star9.TabIndex = 1051
        TS_Star9.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star2
        '
        TS_Star2.AutoEllipsis = True
        TS_Star2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star2.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star2.ForeColor = Color.White
        TS_Star2.Location = New Point(18, 165)
        TS_Star2.Margin = New Padding(6, 0, 6, 0)
        TS_Star2.Name = "TS_Star2"
        TS_Star2.Size = New Size(2290, 31)
        TS_Star2.TabIndex = 1037
        TS_Star2.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star8
        '
        TS_Star8.AutoEllipsis = True
        TS_Star8.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star8.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star8.ForeColor = Color.White
        TS_Star8.Location = New Point(18, 442)
        TS_Star8.Margin = New Padding(6, 0, 6, 0)
        TS_Star8.Name = "TS_Star8"
        TS_Star8.Size = New Size(2290, 31)
        TS_Star8.TabIndex = 1049
        TS_Star8.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star3
        '
        TS_Star3.AutoEllipsis = True
        TS_Star3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star3.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star3.ForeColor = Color.White
        TS_Star3.Location = New Point(18, 211)
        TS_Star3.Margin = New Padding(6, 0, 6, 0)
        TS_Star3.Name = "TS_Star3"
        TS_Star3.Size = New Size(2290, 31)
        TS_Star3.TabIndex = 1039
        TS_Star3.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star7
        '
        TS_Star7.AutoEllipsis = True
        TS_Star7.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star7.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star7.ForeColor = Color.White
        TS_Star7.Location = New Point(18, 395)
        TS_Star7.Margin = New Padding(6, 0, 6, 0)
        TS_Star7.Name = "TS_Star7"
        TS_Star7.Size = New Size(2290, 31)
        TS_Star7.TabIndex = 1047
        TS_Star7.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star4
        '
        TS_Star4.AutoEllipsis = True
        TS_Star4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star4.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star4.ForeColor = Color.White
        TS_Star4.Location = New Point(18, 257)
        TS_Star4.Margin = New Padding(6, 0, 6, 0)
        TS_Star4.Name = "TS_Star4"
        TS_Star4.Size = New Size(2290, 31)
        TS_Star4.TabIndex = 1041
        TS_Star4.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star6
        '
        TS_Star6.AutoEllipsis = True
        TS_Star6.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star6.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star6.ForeColor = Color.White
        TS_Star6.Location = New Point(18, 349)
        TS_Star6.Margin = New Padding(6, 0, 6, 0)
        TS_Star6.Name = "TS_Star6"
        TS_Star6.Size = New Size(2290, 31)
        TS_Star6.TabIndex = 1045
        TS_Star6.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Star5
        '
        TS_Star5.AutoEllipsis = True
        TS_Star5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        TS_Star5.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Star5.ForeColor = Color.White
        TS_Star5.Location = New Point(18, 303)
        TS_Star5.Margin = New Padding(6, 0, 6, 0)
        TS_Star5.Name = "TS_Star5"
        TS_Star5.Size = New Size(2290, 31)
        TS_Star5.TabIndex = 1043
        TS_Star5.TextAlign = ContentAlignment.MiddleLeft
        '
        'TS_Highlight
        '
        TS_Highlight.AutoEllipsis = True
        TS_Highlight.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TS_Highlight.Font = New Font("Sintony", 12F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TS_Highlight.ForeColor = Color.Black
        TS_Highlight.ImageAlign = ContentAlignment.MiddleLeft
        TS_Highlight.Location = New Point(14, 114)
        TS_Highlight.Margin = New Padding(6, 0, 6, 0)
        TS_Highlight.Name = "TS_Highlight"
        TS_Highlight.Size = New Size(2300, 40)
        TS_Highlight.TabIndex = 1220
        TS_Highlight.TextAlign = ContentAlignment.MiddleLeft
        '
        'SI_Select5
        '
        SI_Select5.BackColor = Color.Black
        SI_Select5.BorderStyle = BorderStyle.FixedSingle
        SI_Select5.Font = New Font("Wingdings", 12F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        SI_Select5.ForeColor = Color.White
        SI_Select5.Location = New Point(18, 868)
        SI_Select5.Margin = New Padding(6, 0, 6, 0)
        SI_Select5.Name = "SI_Select5"
        SI_Select5.Size = New Size(36, 30)
        SI_Select5.TabIndex = 1038
        SI_Select5.Text = "ü"
        SI_Select5.TextAlign = ContentAlignment.MiddleCenter
        '
        'SI_Stock5
        '
        SI_Stock5.AutoEllipsis = True
        SI_Stock5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Stock5.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Stock5.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Stock5.Location = New Point(878, 868)
        SI_Stock5.Margin = New Padding(6, 0, 6, 0)
        SI_Stock5.Name = "SI_Stock5"
        SI_Stock5.Size = New Size(135, 31)
        SI_Stock5.TabIndex = 1038
        SI_Stock5.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Select4
        '
        SI_Select4.BackColor = Color.Black
        SI_Select4.BorderStyle = BorderStyle.FixedSingle
        SI_Select4.Font = New Font("Wingdings", 12F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        SI_Select4.ForeColor = Color.White
        SI_Select4.Location = New Point(18, 829)
        SI_Select4.Margin = New Padding(6, 0, 6, 0)
        SI_Select4.Name = "SI_Select4"
        SI_Select4.Size = New Size(36, 30)
        SI_Select4.TabIndex = 1037
        SI_Select4.Text = "ü"
        SI_Select4.TextAlign = ContentAlignment.MiddleCenter
        '
        'SI_Balance5
        '
        SI_Balance5.AutoEllipsis = True
        SI_Balance5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Balance5.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Balance5.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Balance5.Location = New Point(730, 868)
        SI_Balance5.Margin = New Padding(6, 0, 6, 0)
        SI_Balance5.Name = "SI_Balance5"
        SI_Balance5.Size = New Size(135, 31)
        SI_Balance5.TabIndex = 1059
        SI_Balance5.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Select3
        '
        SI_Select3.BackColor = Color.Black
        SI_Select3.BorderStyle = BorderStyle.FixedSingle
        SI_Select3.Font = New Font("Wingdings", 12F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        SI_Select3.ForeColor = Color.White
        SI_Select3.Location = New Point(18, 791)
        SI_Select3.Margin = New Padding(6, 0, 6, 0)
        SI_Select3.Name = "SI_Select3"
        SI_Select3.Size = New Size(36, 30)
        SI_Select3.TabIndex = 1036
        SI_Select3.Text = "ü"
        SI_Select3.TextAlign = ContentAlignment.MiddleCenter
        '
        'SI_Stock4
        '
        SI_Stock4.AutoEllipsis = True
        SI_Stock4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Stock4.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Stock4.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Stock4.Location = New Point(878, 829)
        SI_Stock4.Margin = New Padding(6, 0, 6, 0)
        SI_Stock4.Name = "SI_Stock4"
        SI_Stock4.Size = New Size(135, 31)
        SI_Stock4.TabIndex = 1037
        SI_Stock4.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Select2
        '
        SI_Select2.BackColor = Color.Black
        SI_Select2.BorderStyle = BorderStyle.FixedSingle
        SI_Select2.Font = New Font("Wingdings", 12F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        SI_Select2.ForeColor = Color.White
        SI_Select2.Location = New Point(18, 752)
        SI_Select2.Margin = New Padding(6, 0, 6, 0)
        SI_Select2.Name = "SI_Select2"
        SI_Select2.Size = New Size(36, 30)
        SI_Select2.TabIndex = 1035
        SI_Select2.Text = "ü"
        SI_Select2.TextAlign = ContentAlignment.MiddleCenter
        '
        'SI_Balance4
        '
        SI_Balance4.AutoEllipsis = True
        SI_Balance4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Balance4.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Balance4.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Balance4.Location = New Point(730, 829)
        SI_Balance4.Margin = New Padding(6, 0, 6, 0)
        SI_Balance4.Name = "SI_Balance4"
        SI_Balance4.Size = New Size(135, 31)
        SI_Balance4.TabIndex = 1058
        SI_Balance4.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Select1
        '
        SI_Select1.BackColor = Color.Black
        SI_Select1.BorderStyle = BorderStyle.FixedSingle
        SI_Select1.Font = New Font("Wingdings", 12F, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        SI_Select1.ForeColor = Color.White
        SI_Select1.Location = New Point(18, 714)
        SI_Select1.Margin = New Padding(6, 0, 6, 0)
        SI_Select1.Name = "SI_Select1"
        SI_Select1.Size = New Size(36, 30)
        SI_Select1.TabIndex = 1034
        SI_Select1.Text = "ü"
        SI_Select1.TextAlign = ContentAlignment.MiddleCenter
        '
        'SI_Stock3
        '
        SI_Stock3.AutoEllipsis = True
        SI_Stock3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Stock3.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Stock3.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Stock3.Location = New Point(878, 791)
        SI_Stock3.Margin = New Padding(6, 0, 6, 0)
        SI_Stock3.Name = "SI_Stock3"
        SI_Stock3.Size = New Size(135, 31)
        SI_Stock3.TabIndex = 1036
        SI_Stock3.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Select
        '
        SI_Select.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Select.Font = New Font("Wingdings", 12F, FontStyle.Bold, GraphicsUnit.Point, CType(2, Byte))
        SI_Select.ForeColor = Color.Black
        SI_Select.Location = New Point(18, 669)
        SI_Select.Margin = New Padding(6, 0, 6, 0)
        SI_Select.Name = "SI_Select"
        SI_Select.Size = New Size(38, 31)
        SI_Select.TabIndex = 1033
        SI_Select.Text = "ü"
        SI_Select.TextAlign = ContentAlignment.MiddleCenter
        '
        'SI_Balance3
        '
        SI_Balance3.AutoEllipsis = True
        SI_Balance3.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Balance3.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Balance3.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Balance3.Location = New Point(730, 791)
        SI_Balance3.Margin = New Padding(6, 0, 6, 0)
        SI_Balance3.Name = "SI_Balance3"
        SI_Balance3.Size = New Size(135, 31)
        SI_Balance3.TabIndex = 1057
        SI_Balance3.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Stock2
        '
        SI_Stock2.AutoEllipsis = True
        SI_Stock2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Stock2.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Stock2.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Stock2.Location = New Point(878, 752)
        SI_Stock2.Margin = New Padding(6, 0, 6, 0)
        SI_Stock2.Name = "SI_Stock2"
        SI_Stock2.Size = New Size(135, 31)
        SI_Stock2.TabIndex = 1035
        SI_Stock2.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Balance2
        '
        SI_Balance2.AutoEllipsis = True
        SI_Balance2.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Balance2.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Balance2.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Balance2.Location = New Point(730, 752)
        SI_Balance2.Margin = New Padding(6, 0, 6, 0)
        SI_Balance2.Name = "SI_Balance2"
        SI_Balance2.Size = New Size(135, 31)
        SI_Balance2.TabIndex = 1056
        SI_Balance2.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Stock1
        '
        SI_Stock1.AutoEllipsis = True
        SI_Stock1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Stock1.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Stock1.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Stock1.Location = New Point(878, 714)
        SI_Stock1.Margin = New Padding(6, 0, 6, 0)
        SI_Stock1.Name = "SI_Stock1"
        SI_Stock1.Size = New Size(135, 31)
        SI_Stock1.TabIndex = 1034
        SI_Stock1.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Balance1
        '
        SI_Balance1.AutoEllipsis = True
        SI_Balance1.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Balance1.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Balance1.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Balance1.Location = New Point(730, 714)
        SI_Balance1.Margin = New Padding(6, 0, 6, 0)
        SI_Balance1.Name = "SI_Balance1"
        SI_Balance1.Size = New Size(135, 31)
        SI_Balance1.TabIndex = 1055
        SI_Balance1.TextAlign = ContentAlignment.MiddleRight
        '
        'TXT_Stock1
        '
        TXT_Stock1.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_Stock1.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TXT_Stock1.ForeColor = Color.Black
        TXT_Stock1.Location = New Point(878, 669)
        TXT_Stock1.Margin = New Padding(6, 0, 6, 0)
        TXT_Stock1.Name = "TXT_Stock1"
        TXT_Stock1.Size = New Size(135, 31)
        TXT_Stock1.TabIndex = 1033
        TXT_Stock1.Text = "STOCK"
        TXT_Stock1.TextAlign = ContentAlignment.MiddleCenter
        '
        'TXT_Balance1
        '
        TXT_Balance1.BackColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        TXT_Balance1.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        TXT_Balance1.ForeColor = Color.Black
        TXT_Balance1.Location = New Point(730, 669)
        TXT_Balance1.Margin = New Padding(6, 0, 6, 0)
        TXT_Balance1.Name = "TXT_Balance1"
        TXT_Balance1.Size = New Size(135, 31)
        TXT_Balance1.TabIndex = 1054
        TXT_Balance1.Text = "BALANCE"
        TXT_Balance1.TextAlign = ContentAlignment.MiddleCenter
        '
        'SI_Scrollbar
        '
        SI_Scrollbar.LargeChange = 1
        SI_Scrollbar.Location = New Point(1028, 714)
        SI_Scrollbar.Name = "SI_Scrollbar"
        SI_Scrollbar.Size = New Size(25, 262)
        SI_Scrollbar.TabIndex = 1033
        '
        'SI_Price5
        '
        SI_Price5.AutoEllipsis = True
        SI_Price5.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Price5.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SI_Price5.ForeColor = Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        SI_Price5.Location = New Point(436, 868)
        SI_Price5.Margin = New Padding(6, 0, 6, 0)
        SI_Price5.Name = "SI_Price5"
        SI_Price5.Size = New Size(135, 31)
        SI_Price5.TabIndex = 1038
        SI_Price5.TextAlign = ContentAlignment.MiddleRight
        '
        'SI_Price4
        '
        SI_Price4.AutoEllipsis = True
        SI_Price4.BackColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        SI_Price4.Font = New Font("Sintony", 10F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    End Sub


End Class
