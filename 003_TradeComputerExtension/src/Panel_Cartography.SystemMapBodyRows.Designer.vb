Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'TXT_Row6Body5
        '
        Me.TXT_Row6Body5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row6Body5.ForeColor = System.Drawing.Color.White
        Me.TXT_Row6Body5.Location = New System.Drawing.Point(819, 425)
        Me.TXT_Row6Body5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row6Body5.Name = "TXT_Row6Body5"
        Me.TXT_Row6Body5.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row6Body5.TabIndex = 2000
        Me.TXT_Row6Body5.Text = "F"
        Me.TXT_Row6Body5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row6Body4
        '
        Me.TXT_Row6Body4.AutoEllipsis = True
        Me.TXT_Row6Body4.BackColor = System.Drawing.Color.Black
        Me.TXT_Row6Body4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row6Body4.ForeColor = System.Drawing.Color.White
        Me.TXT_Row6Body4.Location = New System.Drawing.Point(819, 340)
        Me.TXT_Row6Body4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row6Body4.Name = "TXT_Row6Body4"
        Me.TXT_Row6Body4.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row6Body4.TabIndex = 1999
        Me.TXT_Row6Body4.Text = "E"
        Me.TXT_Row6Body4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row6Body3
        '
        Me.TXT_Row6Body3.AutoEllipsis = True
        Me.TXT_Row6Body3.BackColor = System.Drawing.Color.Black
        Me.TXT_Row6Body3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row6Body3.ForeColor = System.Drawing.Color.White
        Me.TXT_Row6Body3.Location = New System.Drawing.Point(819, 255)
        Me.TXT_Row6Body3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row6Body3.Name = "TXT_Row6Body3"
        Me.TXT_Row6Body3.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row6Body3.TabIndex = 1998
        Me.TXT_Row6Body3.Text = "D"
        Me.TXT_Row6Body3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row6Body2
        '
        Me.TXT_Row6Body2.AutoEllipsis = True
        Me.TXT_Row6Body2.BackColor = System.Drawing.Color.Black
        Me.TXT_Row6Body2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row6Body2.ForeColor = System.Drawing.Color.White
        Me.TXT_Row6Body2.Location = New System.Drawing.Point(819, 170)
        Me.TXT_Row6Body2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row6Body2.Name = "TXT_Row6Body2"
        Me.TXT_Row6Body2.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row6Body2.TabIndex = 1997
        Me.TXT_Row6Body2.Text = "C"
        Me.TXT_Row6Body2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row6Body5
        '
        Me.Row6Body5.BackColor = System.Drawing.Color.Black
        Me.Row6Body5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row6Body5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row6Body5.Location = New System.Drawing.Point(831, 443)
        Me.Row6Body5.Name = "Row6Body5"
        Me.Row6Body5.Size = New System.Drawing.Size(100, 56)
        Me.Row6Body5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row6Body5.TabIndex = 1995
        Me.Row6Body5.TabStop = False
        '
        'Row6Body4
        '
        Me.Row6Body4.BackColor = System.Drawing.Color.Black
        Me.Row6Body4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row6Body4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row6Body4.Location = New System.Drawing.Point(831, 358)
        Me.Row6Body4.Name = "Row6Body4"
        Me.Row6Body4.Size = New System.Drawing.Size(100, 56)
        Me.Row6Body4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row6Body4.TabIndex = 1994
        Me.Row6Body4.TabStop = False
        '
        'Row6Body3
        '
        Me.Row6Body3.BackColor = System.Drawing.Color.Black
        Me.Row6Body3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row6Body3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row6Body3.Location = New System.Drawing.Point(831, 273)
        Me.Row6Body3.Name = "Row6Body3"
        Me.Row6Body3.Size = New System.Drawing.Size(100, 56)
        Me.Row6Body3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row6Body3.TabIndex = 1993
        Me.Row6Body3.TabStop = False
        '
        'Row6Body2
        '
        Me.Row6Body2.BackColor = System.Drawing.Color.Black
        Me.Row6Body2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row6Body2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row6Body2.Location = New System.Drawing.Point(831, 188)
        Me.Row6Body2.Name = "Row6Body2"
        Me.Row6Body2.Size = New System.Drawing.Size(100, 56)
        Me.Row6Body2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row6Body2.TabIndex = 1992
        Me.Row6Body2.TabStop = False
        '
        'Row6Body1
        '
        Me.Row6Body1.BackColor = System.Drawing.Color.Black
        Me.Row6Body1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row6Body1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row6Body1.Location = New System.Drawing.Point(831, 103)
        Me.Row6Body1.Name = "Row6Body1"
        Me.Row6Body1.Size = New System.Drawing.Size(100, 56)
        Me.Row6Body1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row6Body1.TabIndex = 1991
        Me.Row6Body1.TabStop = False
        '
        'BodyBar7
        '
        Me.BodyBar7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BodyBar7.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BodyBar7.ForeColor = System.Drawing.Color.Black
        Me.BodyBar7.Location = New System.Drawing.Point(878, 46)
        Me.BodyBar7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BodyBar7.Name = "BodyBar7"
        Me.BodyBar7.Size = New System.Drawing.Size(6, 550)
        Me.BodyBar7.TabIndex = 2003
        Me.BodyBar7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row5Body1
        '
        Me.TXT_Row5Body1.AutoEllipsis = True
        Me.TXT_Row5Body1.BackColor = System.Drawing.Color.Black
        Me.TXT_Row5Body1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row5Body1.ForeColor = System.Drawing.Color.White
        Me.TXT_Row5Body1.Location = New System.Drawing.Point(686, 85)
        Me.TXT_Row5Body1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row5Body1.Name = "TXT_Row5Body1"
        Me.TXT_Row5Body1.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row5Body1.TabIndex = 1982
        Me.TXT_Row5Body1.Text = "B"
        Me.TXT_Row5Body1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Distance6
        '
        Me.Distance6.AutoEllipsis = True
        Me.Distance6.BackColor = System.Drawing.Color.Black
        Me.Distance6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Distance6.ForeColor = System.Drawing.Color.White
        Me.Distance6.Location = New System.Drawing.Point(686, 23)
        Me.Distance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Distance6.Name = "Distance6"
        Me.Distance6.Size = New System.Drawing.Size(125, 15)
        Me.Distance6.TabIndex = 1990
        Me.Distance6.Text = "888.888 LS"
        Me.Distance6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row5Body6
        '
        Me.TXT_Row5Body6.AutoEllipsis = True
        Me.TXT_Row5Body6.BackColor = System.Drawing.Color.Black
        Me.TXT_Row5Body6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row5Body6.ForeColor = System.Drawing.Color.White
        Me.TXT_Row5Body6.Location = New System.Drawing.Point(686, 510)
        Me.TXT_Row5Body6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row5Body6.Name = "TXT_Row5Body6"
        Me.TXT_Row5Body6.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row5Body6.TabIndex = 1988
        Me.TXT_Row5Body6.Text = "G"
        Me.TXT_Row5Body6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row5Body6
        '
        Me.Row5Body6.BackColor = System.Drawing.Color.Black
        Me.Row5Body6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row5Body6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row5Body6.Location = New System.Drawing.Point(698, 528)
        Me.Row5Body6.Name = "Row5Body6"
        Me.Row5Body6.Size = New System.Drawing.Size(100, 56)
        Me.Row5Body6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row5Body6.TabIndex = 1987
        Me.Row5Body6.TabStop = False
        '
        'TXT_Row5Body5
        '
        Me.TXT_Row5Body5.AutoEllipsis = True
        Me.TXT_Row5Body5.BackColor = System.Drawing.Color.Black
        Me.TXT_Row5Body5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row5Body5.ForeColor = System.Drawing.Color.White
        Me.TXT_Row5Body5.Location = New System.Drawing.Point(686, 425)
        Me.TXT_Row5Body5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row5Body5.Name = "TXT_Row5Body5"
        Me.TXT_Row5Body5.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row5Body5.TabIndex = 1986
        Me.TXT_Row5Body5.Text = "F"
        Me.TXT_Row5Body5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row5Body4
        '
        Me.TXT_Row5Body4.AutoEllipsis = True
        Me.TXT_Row5Body4.BackColor = System.Drawing.Color.Black
        Me.TXT_Row5Body4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row5Body4.ForeColor = System.Drawing.Color.White
        Me.TXT_Row5Body4.Location = New System.Drawing.Point(686, 340)
        Me.TXT_Row5Body4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row5Body4.Name = "TXT_Row5Body4"
        Me.TXT_Row5Body4.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row5Body4.TabIndex = 1985
        Me.TXT_Row5Body4.Text = "E"
        Me.TXT_Row5Body4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row5Body3
        '
        Me.TXT_Row5Body3.AutoEllipsis = True
        Me.TXT_Row5Body3.BackColor = System.Drawing.Color.Black
        Me.TXT_Row5Body3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row5Body3.ForeColor = System.Drawing.Color.White
        Me.TXT_Row5Body3.Location = New System.Drawing.Point(686, 255)
        Me.TXT_Row5Body3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row5Body3.Name = "TXT_Row5Body3"
        Me.TXT_Row5Body3.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row5Body3.TabIndex = 1984
        Me.TXT_Row5Body3.Text = "D"
        Me.TXT_Row5Body3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row5Body2
        '
        Me.TXT_Row5Body2.AutoEllipsis = True
        Me.TXT_Row5Body2.BackColor = System.Drawing.Color.Black
        Me.TXT_Row5Body2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row5Body2.ForeColor = System.Drawing.Color.White
        Me.TXT_Row5Body2.Location = New System.Drawing.Point(686, 170)
        Me.TXT_Row5Body2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row5Body2.Name = "TXT_Row5Body2"
        Me.TXT_Row5Body2.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row5Body2.TabIndex = 1983
        Me.TXT_Row5Body2.Text = "C"
        Me.TXT_Row5Body2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row5Body5
        '
        Me.Row5Body5.BackColor = System.Drawing.Color.Black
        Me.Row5Body5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row5Body5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row5Body5.Location = New System.Drawing.Point(698, 443)
        Me.Row5Body5.Name = "Row5Body5"
        Me.Row5Body5.Size = New System.Drawing.Size(100, 56)
        Me.Row5Body5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row5Body5.TabIndex = 1981
        Me.Row5Body5.TabStop = False
        '
        'Row5Body4
        '
        Me.Row5Body4.BackColor = System.Drawing.Color.Black
        Me.Row5Body4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row5Body4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row5Body4.Location = New System.Drawing.Point(698, 358)
        Me.Row5Body4.Name = "Row5Body4"
        Me.Row5Body4.Size = New System.Drawing.Size(100, 56)
        Me.Row5Body4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row5Body4.TabIndex = 1980
        Me.Row5Body4.TabStop = False
        '
        'Row5Body3
        '
        Me.Row5Body3.BackColor = System.Drawing.Color.Black
        Me.Row5Body3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row5Body3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row5Body3.Location = New System.Drawing.Point(698, 273)
        Me.Row5Body3.Name = "Row5Body3"
        Me.Row5Body3.Size = New System.Drawing.Size(100, 56)
        Me.Row5Body3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row5Body3.TabIndex = 1979
        Me.Row5Body3.TabStop = False
        '
        'Row5Body2
        '
        Me.Row5Body2.BackColor = System.Drawing.Color.Black
        Me.Row5Body2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row5Body2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row5Body2.Location = New System.Drawing.Point(698, 188)
        Me.Row5Body2.Name = "Row5Body2"
        Me.Row5Body2.Size = New System.Drawing.Size(100, 56)
        Me.Row5Body2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row5Body2.TabIndex = 1978
        Me.Row5Body2.TabStop = False
        '
        'Row5Body1
        '
        Me.Row5Body1.BackColor = System.Drawing.Color.Black
        Me.Row5Body1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row5Body1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row5Body1.Location = New System.Drawing.Point(698, 103)
        Me.Row5Body1.Name = "Row5Body1"
        Me.Row5Body1.Size = New System.Drawing.Size(100, 56)
        Me.Row5Body1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row5Body1.TabIndex = 1977
        Me.Row5Body1.TabStop = False
        '
        'BodyBar6
        '
        Me.BodyBar6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BodyBar6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BodyBar6.ForeColor = System.Drawing.Color.Black
        Me.BodyBar6.Location = New System.Drawing.Point(745, 46)
        Me.BodyBar6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BodyBar6.Name = "BodyBar6"
        Me.BodyBar6.Size = New System.Drawing.Size(6, 550)
        Me.BodyBar6.TabIndex = 1989
        Me.BodyBar6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row4Body1
        '
        Me.TXT_Row4Body1.AutoEllipsis = True
        Me.TXT_Row4Body1.BackColor = System.Drawing.Color.Black
        Me.TXT_Row4Body1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row4Body1.ForeColor = System.Drawing.Color.White
        Me.TXT_Row4Body1.Location = New System.Drawing.Point(553, 85)
        Me.TXT_Row4Body1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row4Body1.Name = "TXT_Row4Body1"
        Me.TXT_Row4Body1.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row4Body1.TabIndex = 1968
        Me.TXT_Row4Body1.Text = "B"
        Me.TXT_Row4Body1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Distance5
        '
        Me.Distance5.AutoEllipsis = True
        Me.Distance5.BackColor = System.Drawing.Color.Black
        Me.Distance5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Distance5.ForeColor = System.Drawing.Color.White
        Me.Distance5.Location = New System.Drawing.Point(553, 23)
        Me.Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Distance5.Name = "Distance5"
        Me.Distance5.Size = New System.Drawing.Size(125, 15)
        Me.Distance5.TabIndex = 1976
        Me.Distance5.Text = "888.888 LS"
        Me.Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row4Body6
        '
        Me.TXT_Row4Body6.AutoEllipsis = True
        Me.TXT_Row4Body6.BackColor = System.Drawing.Color.Black
        Me.TXT_Row4Body6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row4Body6.ForeColor = System.Drawing.Color.White
        Me.TXT_Row4Body6.Location = New System.Drawing.Point(553, 510)
        Me.TXT_Row4Body6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row4Body6.Name = "TXT_Row4Body6"
        Me.TXT_Row4Body6.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row4Body6.TabIndex = 1974
        Me.TXT_Row4Body6.Text = "G"
        Me.TXT_Row4Body6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row4Body6
        '
        Me.Row4Body6.BackColor = System.Drawing.Color.Black
        Me.Row4Body6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row4Body6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row4Body6.Location = New System.Drawing.Point(565, 528)
        Me.Row4Body6.Name = "Row4Body6"
        Me.Row4Body6.Size = New System.Drawing.Size(100, 56)
        Me.Row4Body6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row4Body6.TabIndex = 1973
        Me.Row4Body6.TabStop = False
        '
        'TXT_Row4Body5
        '
        Me.TXT_Row4Body5.AutoEllipsis = True
        Me.TXT_Row4Body5.BackColor = System.Drawing.Color.Black
        Me.TXT_Row4Body5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row4Body5.ForeColor = System.Drawing.Color.White
        Me.TXT_Row4Body5.Location = New System.Drawing.Point(553, 425)
        Me.TXT_Row4Body5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row4Body5.Name = "TXT_Row4Body5"
        Me.TXT_Row4Body5.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row4Body5.TabIndex = 1972
        Me.TXT_Row4Body5.Text = "F"
        Me.TXT_Row4Body5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row4Body4
        '
        Me.TXT_Row4Body4.AutoEllipsis = True
        Me.TXT_Row4Body4.BackColor = System.Drawing.Color.Black
        Me.TXT_Row4Body4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row4Body4.ForeColor = System.Drawing.Color.White
        Me.TXT_Row4Body4.Location = New System.Drawing.Point(553, 340)
        Me.TXT_Row4Body4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row4Body4.Name = "TXT_Row4Body4"
        Me.TXT_Row4Body4.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row4Body4.TabIndex = 1971
        Me.TXT_Row4Body4.Text = "E"
        Me.TXT_Row4Body4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row4Body3
        '
        Me.TXT_Row4Body3.AutoEllipsis = True
        Me.TXT_Row4Body3.BackColor = System.Drawing.Color.Black
        Me.TXT_Row4Body3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row4Body3.ForeColor = System.Drawing.Color.White
        Me.TXT_Row4Body3.Location = New System.Drawing.Point(553, 255)
        Me.TXT_Row4Body3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row4Body3.Name = "TXT_Row4Body3"
        Me.TXT_Row4Body3.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row4Body3.TabIndex = 1970
        Me.TXT_Row4Body3.Text = "D"
        Me.TXT_Row4Body3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row4Body2
        '
        Me.TXT_Row4Body2.AutoEllipsis = True
        Me.TXT_Row4Body2.BackColor = System.Drawing.Color.Black
        Me.TXT_Row4Body2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row4Body2.ForeColor = System.Drawing.Color.White
        Me.TXT_Row4Body2.Location = New System.Drawing.Point(553, 170)
        Me.TXT_Row4Body2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row4Body2.Name = "TXT_Row4Body2"
        Me.TXT_Row4Body2.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row4Body2.TabIndex = 1969
        Me.TXT_Row4Body2.Text = "C"
        Me.TXT_Row4Body2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row4Body5
        '
        Me.Row4Body5.BackColor = System.Drawing.Color.Black
        Me.Row4Body5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row4Body5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row4Body5.Location = New System.Drawing.Point(565, 443)
        Me.Row4Body5.Name = "Row4Body5"
        Me.Row4Body5.Size = New System.Drawing.Size(100, 56)
        Me.Row4Body5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row4Body5.TabIndex = 1967
        Me.Row4Body5.TabStop = False
        '
        'Row4Body4
        '
        Me.Row4Body4.BackColor = System.Drawing.Color.Black
        Me.Row4Body4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row4Body4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row4Body4.Location = New System.Drawing.Point(565, 358)
        Me.Row4Body4.Name = "Row4Body4"
        Me.Row4Body4.Size = New System.Drawing.Size(100, 56)
        Me.Row4Body4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row4Body4.TabIndex = 1966
        Me.Row4Body4.TabStop = False
        '
        'Row4Body3
        '
        Me.Row4Body3.BackColor = System.Drawing.Color.Black
        Me.Row4Body3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row4Body3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row4Body3.Location = New System.Drawing.Point(565, 273)
        Me.Row4Body3.Name = "Row4Body3"
        Me.Row4Body3.Size = New System.Drawing.Size(100, 56)
        Me.Row4Body3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row4Body3.TabIndex = 1965
        Me.Row4Body3.TabStop = False
        '
        'Row4Body2
        '
        Me.Row4Body2.BackColor = System.Drawing.Color.Black
        Me.Row4Body2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row4Body2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row4Body2.Location = New System.Drawing.Point(565, 188)
        Me.Row4Body2.Name = "Row4Body2"
        Me.Row4Body2.Size = New System.Drawing.Size(100, 56)
        Me.Row4Body2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row4Body2.TabIndex = 1964
        Me.Row4Body2.TabStop = False
        '
        'Row4Body1
        '
        Me.Row4Body1.BackColor = System.Drawing.Color.Black
        Me.Row4Body1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row4Body1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row4Body1.Location = New System.Drawing.Point(565, 103)
        Me.Row4Body1.Name = "Row4Body1"
        Me.Row4Body1.Size = New System.Drawing.Size(100, 56)
        Me.Row4Body1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row4Body1.TabIndex = 1963
        Me.Row4Body1.TabStop = False
        '
        'BodyBar5
        '
        Me.BodyBar5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BodyBar5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BodyBar5.ForeColor = System.Drawing.Color.Black
        Me.BodyBar5.Location = New System.Drawing.Point(612, 46)
        Me.BodyBar5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BodyBar5.Name = "BodyBar5"
        Me.BodyBar5.Size = New System.Drawing.Size(6, 550)
        Me.BodyBar5.TabIndex = 1975
        Me.BodyBar5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row3Body1
        '
        Me.TXT_Row3Body1.AutoEllipsis = True
        Me.TXT_Row3Body1.BackColor = System.Drawing.Color.Black
        Me.TXT_Row3Body1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row3Body1.ForeColor = System.Drawing.Color.White
        Me.TXT_Row3Body1.Location = New System.Drawing.Point(420, 85)
        Me.TXT_Row3Body1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row3Body1.Name = "TXT_Row3Body1"
        Me.TXT_Row3Body1.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row3Body1.TabIndex = 1954
        Me.TXT_Row3Body1.Text = "B"
        Me.TXT_Row3Body1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Distance4
        '
        Me.Distance4.AutoEllipsis = True
        Me.Distance4.BackColor = System.Drawing.Color.Black
        Me.Distance4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Distance4.ForeColor = System.Drawing.Color.White
        Me.Distance4.Location = New System.Drawing.Point(420, 23)
        Me.Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Distance4.Name = "Distance4"
        Me.Distance4.Size = New System.Drawing.Size(125, 15)
        Me.Distance4.TabIndex = 1962
        Me.Distance4.Text = "888.888 LS"
        Me.Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row3Body6
        '
        Me.TXT_Row3Body6.AutoEllipsis = True
        Me.TXT_Row3Body6.BackColor = System.Drawing.Color.Black
        Me.TXT_Row3Body6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row3Body6.ForeColor = System.Drawing.Color.White
        Me.TXT_Row3Body6.Location = New System.Drawing.Point(420, 510)
        Me.TXT_Row3Body6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row3Body6.Name = "TXT_Row3Body6"
        Me.TXT_Row3Body6.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row3Body6.TabIndex = 1960
        Me.TXT_Row3Body6.Text = "G"
        Me.TXT_Row3Body6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row3Body6
        '
        Me.Row3Body6.BackColor = System.Drawing.Color.Black
        Me.Row3Body6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row3Body6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row3Body6.Location = New System.Drawing.Point(432, 528)
        Me.Row3Body6.Name = "Row3Body6"
        Me.Row3Body6.Size = New System.Drawing.Size(100, 56)
        Me.Row3Body6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row3Body6.TabIndex = 1959
        Me.Row3Body6.TabStop = False
        '
        'TXT_Row3Body5
        '
        Me.TXT_Row3Body5.AutoEllipsis = True
        Me.TXT_Row3Body5.BackColor = System.Drawing.Color.Black
        Me.TXT_Row3Body5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row3Body5.ForeColor = System.Drawing.Color.White
        Me.TXT_Row3Body5.Location = New System.Drawing.Point(420, 425)
        Me.TXT_Row3Body5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row3Body5.Name = "TXT_Row3Body5"
        Me.TXT_Row3Body5.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row3Body5.TabIndex = 1958
        Me.TXT_Row3Body5.Text = "F"
        Me.TXT_Row3Body5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row3Body4
        '
        Me.TXT_Row3Body4.AutoEllipsis = True
        Me.TXT_Row3Body4.BackColor = System.Drawing.Color.Black
        Me.TXT_Row3Body4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row3Body4.ForeColor = System.Drawing.Color.White
        Me.TXT_Row3Body4.Location = New System.Drawing.Point(420, 340)
        Me.TXT_Row3Body4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row3Body4.Name = "TXT_Row3Body4"
        Me.TXT_Row3Body4.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row3Body4.TabIndex = 1957
        Me.TXT_Row3Body4.Text = "E"
        Me.TXT_Row3Body4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row3Body3
        '
        Me.TXT_Row3Body3.AutoEllipsis = True
        Me.TXT_Row3Body3.BackColor = System.Drawing.Color.Black
        Me.TXT_Row3Body3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row3Body3.ForeColor = System.Drawing.Color.White
        Me.TXT_Row3Body3.Location = New System.Drawing.Point(420, 255)
        Me.TXT_Row3Body3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row3Body3.Name = "TXT_Row3Body3"
        Me.TXT_Row3Body3.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row3Body3.TabIndex = 1956
        Me.TXT_Row3Body3.Text = "D"
        Me.TXT_Row3Body3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row3Body2
        '
        Me.TXT_Row3Body2.AutoEllipsis = True
        Me.TXT_Row3Body2.BackColor = System.Drawing.Color.Black
        Me.TXT_Row3Body2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row3Body2.ForeColor = System.Drawing.Color.White
        Me.TXT_Row3Body2.Location = New System.Drawing.Point(420, 170)
        Me.TXT_Row3Body2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row3Body2.Name = "TXT_Row3Body2"
        Me.TXT_Row3Body2.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row3Body2.TabIndex = 1955
        Me.TXT_Row3Body2.Text = "C"
        Me.TXT_Row3Body2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row3Body5
        '
        Me.Row3Body5.BackColor = System.Drawing.Color.Black
        Me.Row3Body5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row3Body5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row3Body5.Location = New System.Drawing.Point(432, 443)
        Me.Row3Body5.Name = "Row3Body5"
        Me.Row3Body5.Size = New System.Drawing.Size(100, 56)
        Me.Row3Body5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row3Body5.TabIndex = 1953
        Me.Row3Body5.TabStop = False
        '
        'Row3Body4
        '
        Me.Row3Body4.BackColor = System.Drawing.Color.Black
        Me.Row3Body4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row3Body4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row3Body4.Location = New System.Drawing.Point(432, 358)
        Me.Row3Body4.Name = "Row3Body4"
        Me.Row3Body4.Size = New System.Drawing.Size(100, 56)
        Me.Row3Body4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row3Body4.TabIndex = 1952
        Me.Row3Body4.TabStop = False
        '
        'Row3Body3
        '
        Me.Row3Body3.BackColor = System.Drawing.Color.Black
        Me.Row3Body3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row3Body3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row3Body3.Location = New System.Drawing.Point(432, 273)
        Me.Row3Body3.Name = "Row3Body3"
        Me.Row3Body3.Size = New System.Drawing.Size(100, 56)
        Me.Row3Body3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row3Body3.TabIndex = 1951
        Me.Row3Body3.TabStop = False
        '
        'Row3Body2
        '
        Me.Row3Body2.BackColor = System.Drawing.Color.Black
        Me.Row3Body2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row3Body2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row3Body2.Location = New System.Drawing.Point(432, 188)
        Me.Row3Body2.Name = "Row3Body2"
        Me.Row3Body2.Size = New System.Drawing.Size(100, 56)
        Me.Row3Body2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row3Body2.TabIndex = 1950
        Me.Row3Body2.TabStop = False
        '
        'Row3Body1
        '
        Me.Row3Body1.BackColor = System.Drawing.Color.Black
        Me.Row3Body1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row3Body1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row3Body1.Location = New System.Drawing.Point(432, 103)
        Me.Row3Body1.Name = "Row3Body1"
        Me.Row3Body1.Size = New System.Drawing.Size(100, 56)
        Me.Row3Body1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row3Body1.TabIndex = 1949
        Me.Row3Body1.TabStop = False
        '
        'BodyBar4
        '
        Me.BodyBar4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BodyBar4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BodyBar4.ForeColor = System.Drawing.Color.Black
        Me.BodyBar4.Location = New System.Drawing.Point(479, 46)
        Me.BodyBar4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BodyBar4.Name = "BodyBar4"
        Me.BodyBar4.Size = New System.Drawing.Size(6, 550)
        Me.BodyBar4.TabIndex = 1961
        Me.BodyBar4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row2Body1
        '
        Me.TXT_Row2Body1.AutoEllipsis = True
        Me.TXT_Row2Body1.BackColor = System.Drawing.Color.Black
        Me.TXT_Row2Body1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row2Body1.ForeColor = System.Drawing.Color.White
        Me.TXT_Row2Body1.Location = New System.Drawing.Point(287, 85)
        Me.TXT_Row2Body1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row2Body1.Name = "TXT_Row2Body1"
        Me.TXT_Row2Body1.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row2Body1.TabIndex = 1940
        Me.TXT_Row2Body1.Text = "B"
        Me.TXT_Row2Body1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Distance3
        '
        Me.Distance3.AutoEllipsis = True
        Me.Distance3.BackColor = System.Drawing.Color.Black
        Me.Distance3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Distance3.ForeColor = System.Drawing.Color.White
        Me.Distance3.Location = New System.Drawing.Point(287, 23)
        Me.Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Distance3.Name = "Distance3"
        Me.Distance3.Size = New System.Drawing.Size(125, 15)
        Me.Distance3.TabIndex = 1948
        Me.Distance3.Text = "888.888 LS"
        Me.Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row2Body6
        '
        Me.TXT_Row2Body6.AutoEllipsis = True
        Me.TXT_Row2Body6.BackColor = System.Drawing.Color.Black
        Me.TXT_Row2Body6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row2Body6.ForeColor = System.Drawing.Color.White
        Me.TXT_Row2Body6.Location = New System.Drawing.Point(287, 510)
        Me.TXT_Row2Body6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row2Body6.Name = "TXT_Row2Body6"
        Me.TXT_Row2Body6.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row2Body6.TabIndex = 1946
        Me.TXT_Row2Body6.Text = "G"
        Me.TXT_Row2Body6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row2Body6
        '
        Me.Row2Body6.BackColor = System.Drawing.Color.Black
        Me.Row2Body6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row2Body6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row2Body6.Location = New System.Drawing.Point(299, 528)
        Me.Row2Body6.Name = "Row2Body6"
        Me.Row2Body6.Size = New System.Drawing.Size(100, 56)
        Me.Row2Body6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row2Body6.TabIndex = 1945
        Me.Row2Body6.TabStop = False
        '
        'TXT_Row2Body5
        '
        Me.TXT_Row2Body5.AutoEllipsis = True
        Me.TXT_Row2Body5.BackColor = System.Drawing.Color.Black
        Me.TXT_Row2Body5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row2Body5.ForeColor = System.Drawing.Color.White
        Me.TXT_Row2Body5.Location = New System.Drawing.Point(287, 425)
        Me.TXT_Row2Body5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row2Body5.Name = "TXT_Row2Body5"
        Me.TXT_Row2Body5.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row2Body5.TabIndex = 1944
        Me.TXT_Row2Body5.Text = "F"
        Me.TXT_Row2Body5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row2Body4
        '
        Me.TXT_Row2Body4.AutoEllipsis = True
        Me.TXT_Row2Body4.BackColor = System.Drawing.Color.Black
        Me.TXT_Row2Body4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row2Body4.ForeColor = System.Drawing.Color.White
        Me.TXT_Row2Body4.Location = New System.Drawing.Point(287, 340)
        Me.TXT_Row2Body4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row2Body4.Name = "TXT_Row2Body4"
        Me.TXT_Row2Body4.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row2Body4.TabIndex = 1943
        Me.TXT_Row2Body4.Text = "E"
        Me.TXT_Row2Body4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row2Body3
        '
        Me.TXT_Row2Body3.AutoEllipsis = True
        Me.TXT_Row2Body3.BackColor = System.Drawing.Color.Black
        Me.TXT_Row2Body3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row2Body3.ForeColor = System.Drawing.Color.White
        Me.TXT_Row2Body3.Location = New System.Drawing.Point(287, 255)
        Me.TXT_Row2Body3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row2Body3.Name = "TXT_Row2Body3"
        Me.TXT_Row2Body3.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row2Body3.TabIndex = 1942
        Me.TXT_Row2Body3.Text = "D"
        Me.TXT_Row2Body3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row2Body2
        '
        Me.TXT_Row2Body2.AutoEllipsis = True
        Me.TXT_Row2Body2.BackColor = System.Drawing.Color.Black
        Me.TXT_Row2Body2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row2Body2.ForeColor = System.Drawing.Color.White
        Me.TXT_Row2Body2.Location = New System.Drawing.Point(287, 170)
        Me.TXT_Row2Body2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row2Body2.Name = "TXT_Row2Body2"
        Me.TXT_Row2Body2.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row2Body2.TabIndex = 1941
        Me.TXT_Row2Body2.Text = "C"
        Me.TXT_Row2Body2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row2Body5
        '
        Me.Row2Body5.BackColor = System.Drawing.Color.Black
        Me.Row2Body5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row2Body5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row2Body5.Location = New System.Drawing.Point(299, 443)
        Me.Row2Body5.Name = "Row2Body5"
        Me.Row2Body5.Size = New System.Drawing.Size(100, 56)
        Me.Row2Body5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row2Body5.TabIndex = 1939
        Me.Row2Body5.TabStop = False
        '
        'Row2Body4
        '
        Me.Row2Body4.BackColor = System.Drawing.Color.Black
        Me.Row2Body4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row2Body4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row2Body4.Location = New System.Drawing.Point(299, 358)
        Me.Row2Body4.Name = "Row2Body4"
        Me.Row2Body4.Size = New System.Drawing.Size(100, 56)
        Me.Row2Body4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row2Body4.TabIndex = 1938
        Me.Row2Body4.TabStop = False
        '
        'Row2Body3
        '
        Me.Row2Body3.BackColor = System.Drawing.Color.Black
        Me.Row2Body3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row2Body3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row2Body3.Location = New System.Drawing.Point(299, 273)
        Me.Row2Body3.Name = "Row2Body3"
        Me.Row2Body3.Size = New System.Drawing.Size(100, 56)
        Me.Row2Body3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row2Body3.TabIndex = 1937
        Me.Row2Body3.TabStop = False
        '
        'Row2Body2
        '
        Me.Row2Body2.BackColor = System.Drawing.Color.Black
        Me.Row2Body2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row2Body2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row2Body2.Location = New System.Drawing.Point(299, 188)
        Me.Row2Body2.Name = "Row2Body2"
        Me.Row2Body2.Size = New System.Drawing.Size(100, 56)
        Me.Row2Body2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row2Body2.TabIndex = 1936
        Me.Row2Body2.TabStop = False
        '
        'Row2Body1
        '
        Me.Row2Body1.BackColor = System.Drawing.Color.Black
        Me.Row2Body1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row2Body1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row2Body1.Location = New System.Drawing.Point(299, 103)
        Me.Row2Body1.Name = "Row2Body1"
        Me.Row2Body1.Size = New System.Drawing.Size(100, 56)
        Me.Row2Body1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row2Body1.TabIndex = 1935
        Me.Row2Body1.TabStop = False
        '
        'BodyBar3
        '
        Me.BodyBar3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BodyBar3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BodyBar3.ForeColor = System.Drawing.Color.Black
        Me.BodyBar3.Location = New System.Drawing.Point(346, 46)
        Me.BodyBar3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BodyBar3.Name = "BodyBar3"
        Me.BodyBar3.Size = New System.Drawing.Size(6, 550)
        Me.BodyBar3.TabIndex = 1947
        Me.BodyBar3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row1Body1
        '
        Me.TXT_Row1Body1.AutoEllipsis = True
        Me.TXT_Row1Body1.BackColor = System.Drawing.Color.Black
        Me.TXT_Row1Body1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row1Body1.ForeColor = System.Drawing.Color.White
        Me.TXT_Row1Body1.Location = New System.Drawing.Point(154, 85)
        Me.TXT_Row1Body1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row1Body1.Name = "TXT_Row1Body1"
        Me.TXT_Row1Body1.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row1Body1.TabIndex = 1926
        Me.TXT_Row1Body1.Text = "B"
        Me.TXT_Row1Body1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Distance2
        '
        Me.Distance2.AutoEllipsis = True
        Me.Distance2.BackColor = System.Drawing.Color.Black
        Me.Distance2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Distance2.ForeColor = System.Drawing.Color.White
        Me.Distance2.Location = New System.Drawing.Point(154, 23)
        Me.Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Distance2.Name = "Distance2"
        Me.Distance2.Size = New System.Drawing.Size(125, 15)
        Me.Distance2.TabIndex = 1934
        Me.Distance2.Text = "888.888 LS"
        Me.Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row1Body6
        '
        Me.TXT_Row1Body6.AutoEllipsis = True
        Me.TXT_Row1Body6.BackColor = System.Drawing.Color.Black
        Me.TXT_Row1Body6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row1Body6.ForeColor = System.Drawing.Color.White
        Me.TXT_Row1Body6.Location = New System.Drawing.Point(154, 510)
        Me.TXT_Row1Body6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row1Body6.Name = "TXT_Row1Body6"
        Me.TXT_Row1Body6.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row1Body6.TabIndex = 1932
        Me.TXT_Row1Body6.Text = "G"
        Me.TXT_Row1Body6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row1Body6
        '
        Me.Row1Body6.BackColor = System.Drawing.Color.Black
        Me.Row1Body6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row1Body6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row1Body6.Location = New System.Drawing.Point(166, 528)
        Me.Row1Body6.Name = "Row1Body6"
        Me.Row1Body6.Size = New System.Drawing.Size(100, 56)
        Me.Row1Body6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row1Body6.TabIndex = 1931
        Me.Row1Body6.TabStop = False
        '
        'TXT_Row1Body5
        '
        Me.TXT_Row1Body5.AutoEllipsis = True
        Me.TXT_Row1Body5.BackColor = System.Drawing.Color.Black
        Me.TXT_Row1Body5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row1Body5.ForeColor = System.Drawing.Color.White
        Me.TXT_Row1Body5.Location = New System.Drawing.Point(154, 425)
        Me.TXT_Row1Body5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row1Body5.Name = "TXT_Row1Body5"
        Me.TXT_Row1Body5.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row1Body5.TabIndex = 1930
        Me.TXT_Row1Body5.Text = "F"
        Me.TXT_Row1Body5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row1Body4
        '
        Me.TXT_Row1Body4.AutoEllipsis = True
        Me.TXT_Row1Body4.BackColor = System.Drawing.Color.Black
        Me.TXT_Row1Body4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row1Body4.ForeColor = System.Drawing.Color.White
        Me.TXT_Row1Body4.Location = New System.Drawing.Point(154, 340)
        Me.TXT_Row1Body4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row1Body4.Name = "TXT_Row1Body4"
        Me.TXT_Row1Body4.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row1Body4.TabIndex = 1929
        Me.TXT_Row1Body4.Text = "E"
        Me.TXT_Row1Body4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row1Body3
        '
        Me.TXT_Row1Body3.AutoEllipsis = True
        Me.TXT_Row1Body3.BackColor = System.Drawing.Color.Black
        Me.TXT_Row1Body3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row1Body3.ForeColor = System.Drawing.Color.White
        Me.TXT_Row1Body3.Location = New System.Drawing.Point(154, 255)
        Me.TXT_Row1Body3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row1Body3.Name = "TXT_Row1Body3"
        Me.TXT_Row1Body3.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row1Body3.TabIndex = 1928
        Me.TXT_Row1Body3.Text = "D"
        Me.TXT_Row1Body3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Row1Body2
        '
        Me.TXT_Row1Body2.AutoEllipsis = True
        Me.TXT_Row1Body2.BackColor = System.Drawing.Color.Black
        Me.TXT_Row1Body2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Row1Body2.ForeColor = System.Drawing.Color.White
        Me.TXT_Row1Body2.Location = New System.Drawing.Point(154, 170)
        Me.TXT_Row1Body2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Row1Body2.Name = "TXT_Row1Body2"
        Me.TXT_Row1Body2.Size = New System.Drawing.Size(125, 16)
        Me.TXT_Row1Body2.TabIndex = 1927
        Me.TXT_Row1Body2.Text = "C"
        Me.TXT_Row1Body2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Row1Body5
        '
        Me.Row1Body5.BackColor = System.Drawing.Color.Black
        Me.Row1Body5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row1Body5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row1Body5.Location = New System.Drawing.Point(166, 443)
        Me.Row1Body5.Name = "Row1Body5"
        Me.Row1Body5.Size = New System.Drawing.Size(100, 56)
        Me.Row1Body5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row1Body5.TabIndex = 1925
        Me.Row1Body5.TabStop = False
        '
        'Row1Body4
        '
        Me.Row1Body4.BackColor = System.Drawing.Color.Black
        Me.Row1Body4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row1Body4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row1Body4.Location = New System.Drawing.Point(166, 358)
        Me.Row1Body4.Name = "Row1Body4"
        Me.Row1Body4.Size = New System.Drawing.Size(100, 56)
        Me.Row1Body4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row1Body4.TabIndex = 1924
        Me.Row1Body4.TabStop = False
        '
        'Row1Body3
        '
        Me.Row1Body3.BackColor = System.Drawing.Color.Black
        Me.Row1Body3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row1Body3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row1Body3.Location = New System.Drawing.Point(166, 273)
        Me.Row1Body3.Name = "Row1Body3"
        Me.Row1Body3.Size = New System.Drawing.Size(100, 56)
        Me.Row1Body3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row1Body3.TabIndex = 1923
        Me.Row1Body3.TabStop = False
        '
        'Row1Body2
        '
        Me.Row1Body2.BackColor = System.Drawing.Color.Black
        Me.Row1Body2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row1Body2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row1Body2.Location = New System.Drawing.Point(166, 188)
        Me.Row1Body2.Name = "Row1Body2"
        Me.Row1Body2.Size = New System.Drawing.Size(100, 56)
        Me.Row1Body2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row1Body2.TabIndex = 1922
        Me.Row1Body2.TabStop = False
        '
        'Row1Body1
        '
        Me.Row1Body1.BackColor = System.Drawing.Color.Black
        Me.Row1Body1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Row1Body1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Row1Body1.Location = New System.Drawing.Point(166, 103)
        Me.Row1Body1.Name = "Row1Body1"
        Me.Row1Body1.Size = New System.Drawing.Size(100, 56)
        Me.Row1Body1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Row1Body1.TabIndex = 1921
        Me.Row1Body1.TabStop = False
        '
        'TXT_Sun7
        '
        Me.TXT_Sun7.AutoEllipsis = True
        Me.TXT_Sun7.BackColor = System.Drawing.Color.Black
        Me.TXT_Sun7.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Sun7.ForeColor = System.Drawing.Color.White
        Me.TXT_Sun7.Location = New System.Drawing.Point(9, 510)
        Me.TXT_Sun7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Sun7.Name = "TXT_Sun7"
        Me.TXT_Sun7.Size = New System.Drawing.Size(137, 16)
        Me.TXT_Sun7.TabIndex = 1920
        Me.TXT_Sun7.Text = "G"
        Me.TXT_Sun7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SunPicture7
        '
        Me.SunPicture7.BackColor = System.Drawing.Color.Black
        Me.SunPicture7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SunPicture7.Cursor = System.Windows.Forms.Cursors.Default
        Me.SunPicture7.Location = New System.Drawing.Point(26, 528)
        Me.SunPicture7.Name = "SunPicture7"
        Me.SunPicture7.Size = New System.Drawing.Size(100, 56)
        Me.SunPicture7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SunPicture7.TabIndex = 1919
        Me.SunPicture7.TabStop = False
        '
        'TXT_Sun6
        '
        Me.TXT_Sun6.AutoEllipsis = True
        Me.TXT_Sun6.BackColor = System.Drawing.Color.Black
        Me.TXT_Sun6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Sun6.ForeColor = System.Drawing.Color.White
        Me.TXT_Sun6.Location = New System.Drawing.Point(9, 425)
        Me.TXT_Sun6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Sun6.Name = "TXT_Sun6"
        Me.TXT_Sun6.Size = New System.Drawing.Size(137, 16)
        Me.TXT_Sun6.TabIndex = 1918
        Me.TXT_Sun6.Text = "F"
        Me.TXT_Sun6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Sun5
        '
        Me.TXT_Sun5.AutoEllipsis = True
        Me.TXT_Sun5.BackColor = System.Drawing.Color.Black
        Me.TXT_Sun5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Sun5.ForeColor = System.Drawing.Color.White
        Me.TXT_Sun5.Location = New System.Drawing.Point(9, 340)
        Me.TXT_Sun5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Sun5.Name = "TXT_Sun5"
        Me.TXT_Sun5.Size = New System.Drawing.Size(137, 16)
        Me.TXT_Sun5.TabIndex = 1917
        Me.TXT_Sun5.Text = "E"
        Me.TXT_Sun5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Sun4
        '
        Me.TXT_Sun4.AutoEllipsis = True
        Me.TXT_Sun4.BackColor = System.Drawing.Color.Black
        Me.TXT_Sun4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Sun4.ForeColor = System.Drawing.Color.White
        Me.TXT_Sun4.Location = New System.Drawing.Point(9, 255)
        Me.TXT_Sun4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Sun4.Name = "TXT_Sun4"
        Me.TXT_Sun4.Size = New System.Drawing.Size(137, 16)
        Me.TXT_Sun4.TabIndex = 1916
        Me.TXT_Sun4.Text = "D"
        Me.TXT_Sun4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Sun3
        '
        Me.TXT_Sun3.AutoEllipsis = True
        Me.TXT_Sun3.BackColor = System.Drawing.Color.Black
        Me.TXT_Sun3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Sun3.ForeColor = System.Drawing.Color.White
        Me.TXT_Sun3.Location = New System.Drawing.Point(9, 170)
        Me.TXT_Sun3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Sun3.Name = "TXT_Sun3"
        Me.TXT_Sun3.Size = New System.Drawing.Size(137, 16)
        Me.TXT_Sun3.TabIndex = 1915
        Me.TXT_Sun3.Text = "C"
        Me.TXT_Sun3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Sun2
        '
        Me.TXT_Sun2.AutoEllipsis = True
        Me.TXT_Sun2.BackColor = System.Drawing.Color.Black
        Me.TXT_Sun2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Sun2.ForeColor = System.Drawing.Color.White
        Me.TXT_Sun2.Location = New System.Drawing.Point(9, 85)
        Me.TXT_Sun2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Sun2.Name = "TXT_Sun2"
        Me.TXT_Sun2.Size = New System.Drawing.Size(137, 16)
        Me.TXT_Sun2.TabIndex = 1914
        Me.TXT_Sun2.Text = "B"
        Me.TXT_Sun2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Sun1
        '
        Me.TXT_Sun1.AutoEllipsis = True
        Me.TXT_Sun1.BackColor = System.Drawing.Color.Black
        Me.TXT_Sun1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Sun1.ForeColor = System.Drawing.Color.White
        Me.TXT_Sun1.Location = New System.Drawing.Point(6, 0)
        Me.TXT_Sun1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Sun1.Name = "TXT_Sun1"
        Me.TXT_Sun1.Size = New System.Drawing.Size(140, 15)
        Me.TXT_Sun1.TabIndex = 1913
        Me.TXT_Sun1.Text = "A"
        Me.TXT_Sun1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SunPicture6
        '
        Me.SunPicture6.BackColor = System.Drawing.Color.Black
        Me.SunPicture6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SunPicture6.Cursor = System.Windows.Forms.Cursors.Default
        Me.SunPicture6.Location = New System.Drawing.Point(26, 443)
        Me.SunPicture6.Name = "SunPicture6"
        Me.SunPicture6.Size = New System.Drawing.Size(100, 56)
        Me.SunPicture6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SunPicture6.TabIndex = 1910
        Me.SunPicture6.TabStop = False
        '
        'SunPicture5
        '
        Me.SunPicture5.BackColor = System.Drawing.Color.Black
        Me.SunPicture5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SunPicture5.Cursor = System.Windows.Forms.Cursors.Default
        Me.SunPicture5.Location = New System.Drawing.Point(26, 358)
        Me.SunPicture5.Name = "SunPicture5"
        Me.SunPicture5.Size = New System.Drawing.Size(100, 56)
        Me.SunPicture5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SunPicture5.TabIndex = 1909
        Me.SunPicture5.TabStop = False
        '
        'SunPicture4
        '
        Me.SunPicture4.BackColor = System.Drawing.Color.Black
        Me.SunPicture4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SunPicture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.SunPicture4.Location = New System.Drawing.Point(26, 273)
        Me.SunPicture4.Name = "SunPicture4"
        Me.SunPicture4.Size = New System.Drawing.Size(100, 56)
        Me.SunPicture4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SunPicture4.TabIndex = 1908
        Me.SunPicture4.TabStop = False
        '
        'SunPicture3
        '
        Me.SunPicture3.BackColor = System.Drawing.Color.Black
        Me.SunPicture3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SunPicture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.SunPicture3.Location = New System.Drawing.Point(26, 188)
        Me.SunPicture3.Name = "SunPicture3"
        Me.SunPicture3.Size = New System.Drawing.Size(100, 56)
        Me.SunPicture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SunPicture3.TabIndex = 1907
        Me.SunPicture3.TabStop = False
        '
        'SunPicture2
        '
        Me.SunPicture2.BackColor = System.Drawing.Color.Black
        Me.SunPicture2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SunPicture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SunPicture2.Location = New System.Drawing.Point(26, 103)
        Me.SunPicture2.Name = "SunPicture2"
        Me.SunPicture2.Size = New System.Drawing.Size(100, 56)
        Me.SunPicture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SunPicture2.TabIndex = 1906
        Me.SunPicture2.TabStop = False
        '
        'SunPicture1
        '
        Me.SunPicture1.BackColor = System.Drawing.Color.Black
        Me.SunPicture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SunPicture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SunPicture1.Location = New System.Drawing.Point(26, 17)
        Me.SunPicture1.Name = "SunPicture1"
        Me.SunPicture1.Size = New System.Drawing.Size(100, 56)
        Me.SunPicture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SunPicture1.TabIndex = 1905
        Me.SunPicture1.TabStop = False
        '
        'Obj_Highlight
        '
        Me.Obj_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Obj_Highlight.Font = New System.Drawing.Font("Sintony", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obj_Highlight.ForeColor = System.Drawing.Color.Black
        Me.Obj_Highlight.Location = New System.Drawing.Point(24, 15)

    End Sub

End Class
