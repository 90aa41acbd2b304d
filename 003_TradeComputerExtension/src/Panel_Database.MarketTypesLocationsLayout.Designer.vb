Partial Class Panel_Database
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'BTN16
        '
        Me.BTN16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN16.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN16.ForeColor = System.Drawing.Color.White
        Me.BTN16.Location = New System.Drawing.Point(8, 202)
        Me.BTN16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN16.Name = "BTN16"
        Me.BTN16.Size = New System.Drawing.Size(280, 30)
        Me.BTN16.TabIndex = 2269
        Me.BTN16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN15
        '
        Me.BTN15.AutoEllipsis = True
        Me.BTN15.BackColor = System.Drawing.Color.Black
        Me.BTN15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN15.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN15.ForeColor = System.Drawing.Color.White
        Me.BTN15.Location = New System.Drawing.Point(8, 202)
        Me.BTN15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN15.Name = "BTN15"
        Me.BTN15.Size = New System.Drawing.Size(280, 30)
        Me.BTN15.TabIndex = 2268
        Me.BTN15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN14
        '
        Me.BTN14.AutoEllipsis = True
        Me.BTN14.BackColor = System.Drawing.Color.Black
        Me.BTN14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN14.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN14.ForeColor = System.Drawing.Color.White
        Me.BTN14.Location = New System.Drawing.Point(8, 202)
        Me.BTN14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN14.Name = "BTN14"
        Me.BTN14.Size = New System.Drawing.Size(280, 30)
        Me.BTN14.TabIndex = 2267
        Me.BTN14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN13
        '
        Me.BTN13.AutoEllipsis = True
        Me.BTN13.BackColor = System.Drawing.Color.Black
        Me.BTN13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN13.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN13.ForeColor = System.Drawing.Color.White
        Me.BTN13.Location = New System.Drawing.Point(8, 202)
        Me.BTN13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN13.Name = "BTN13"
        Me.BTN13.Size = New System.Drawing.Size(280, 30)
        Me.BTN13.TabIndex = 2266
        Me.BTN13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN12
        '
        Me.BTN12.AutoEllipsis = True
        Me.BTN12.BackColor = System.Drawing.Color.Black
        Me.BTN12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN12.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN12.ForeColor = System.Drawing.Color.White
        Me.BTN12.Location = New System.Drawing.Point(8, 202)
        Me.BTN12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN12.Name = "BTN12"
        Me.BTN12.Size = New System.Drawing.Size(280, 30)
        Me.BTN12.TabIndex = 2265
        Me.BTN12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN11
        '
        Me.BTN11.AutoEllipsis = True
        Me.BTN11.BackColor = System.Drawing.Color.Black
        Me.BTN11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN11.ForeColor = System.Drawing.Color.White
        Me.BTN11.Location = New System.Drawing.Point(8, 202)
        Me.BTN11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN11.Name = "BTN11"
        Me.BTN11.Size = New System.Drawing.Size(280, 30)
        Me.BTN11.TabIndex = 2256
        Me.BTN11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMG18
        '
        Me.IMG18.BackColor = System.Drawing.Color.Black
        Me.IMG18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG18.Location = New System.Drawing.Point(8, 8)
        Me.IMG18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG18.Name = "IMG18"
        Me.IMG18.Size = New System.Drawing.Size(280, 176)
        Me.IMG18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG18.TabIndex = 2264
        Me.IMG18.TabStop = False
        '
        'IMG17
        '
        Me.IMG17.BackColor = System.Drawing.Color.Black
        Me.IMG17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG17.Location = New System.Drawing.Point(8, 8)
        Me.IMG17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG17.Name = "IMG17"
        Me.IMG17.Size = New System.Drawing.Size(280, 176)
        Me.IMG17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG17.TabIndex = 2263
        Me.IMG17.TabStop = False
        '
        'IMG16
        '
        Me.IMG16.BackColor = System.Drawing.Color.Black
        Me.IMG16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG16.Location = New System.Drawing.Point(8, 8)
        Me.IMG16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG16.Name = "IMG16"
        Me.IMG16.Size = New System.Drawing.Size(280, 176)
        Me.IMG16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG16.TabIndex = 2262
        Me.IMG16.TabStop = False
        '
        'IMG15
        '
        Me.IMG15.BackColor = System.Drawing.Color.Black
        Me.IMG15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG15.Location = New System.Drawing.Point(8, 8)
        Me.IMG15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG15.Name = "IMG15"
        Me.IMG15.Size = New System.Drawing.Size(280, 176)
        Me.IMG15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG15.TabIndex = 2261
        Me.IMG15.TabStop = False
        '
        'IMG14
        '
        Me.IMG14.BackColor = System.Drawing.Color.Black
        Me.IMG14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG14.Location = New System.Drawing.Point(8, 8)
        Me.IMG14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG14.Name = "IMG14"
        Me.IMG14.Size = New System.Drawing.Size(280, 176)
        Me.IMG14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG14.TabIndex = 2260
        Me.IMG14.TabStop = False
        '
        'IMG13
        '
        Me.IMG13.BackColor = System.Drawing.Color.Black
        Me.IMG13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG13.Location = New System.Drawing.Point(8, 8)
        Me.IMG13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG13.Name = "IMG13"
        Me.IMG13.Size = New System.Drawing.Size(280, 176)
        Me.IMG13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG13.TabIndex = 2259
        Me.IMG13.TabStop = False
        '
        'IMG12
        '
        Me.IMG12.BackColor = System.Drawing.Color.Black
        Me.IMG12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG12.Location = New System.Drawing.Point(8, 8)
        Me.IMG12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG12.Name = "IMG12"
        Me.IMG12.Size = New System.Drawing.Size(280, 176)
        Me.IMG12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG12.TabIndex = 2258
        Me.IMG12.TabStop = False
        '
        'IMG11
        '
        Me.IMG11.BackColor = System.Drawing.Color.Black
        Me.IMG11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG11.Location = New System.Drawing.Point(8, 8)
        Me.IMG11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG11.Name = "IMG11"
        Me.IMG11.Size = New System.Drawing.Size(280, 176)
        Me.IMG11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG11.TabIndex = 2257
        Me.IMG11.TabStop = False
        '
        'BTN10
        '
        Me.BTN10.AutoEllipsis = True
        Me.BTN10.BackColor = System.Drawing.Color.Black
        Me.BTN10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN10.ForeColor = System.Drawing.Color.White
        Me.BTN10.Location = New System.Drawing.Point(8, 202)
        Me.BTN10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN10.Name = "BTN10"
        Me.BTN10.Size = New System.Drawing.Size(280, 30)
        Me.BTN10.TabIndex = 2255
        Me.BTN10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN9
        '
        Me.BTN9.AutoEllipsis = True
        Me.BTN9.BackColor = System.Drawing.Color.Black
        Me.BTN9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN9.ForeColor = System.Drawing.Color.White
        Me.BTN9.Location = New System.Drawing.Point(8, 202)
        Me.BTN9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN9.Name = "BTN9"
        Me.BTN9.Size = New System.Drawing.Size(280, 30)
        Me.BTN9.TabIndex = 2254
        Me.BTN9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMG10
        '
        Me.IMG10.BackColor = System.Drawing.Color.Black
        Me.IMG10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG10.Location = New System.Drawing.Point(8, 8)
        Me.IMG10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG10.Name = "IMG10"
        Me.IMG10.Size = New System.Drawing.Size(280, 176)
        Me.IMG10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG10.TabIndex = 2251
        Me.IMG10.TabStop = False
        '
        'IMG9
        '
        Me.IMG9.BackColor = System.Drawing.Color.Black
        Me.IMG9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG9.Location = New System.Drawing.Point(8, 8)
        Me.IMG9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG9.Name = "IMG9"
        Me.IMG9.Size = New System.Drawing.Size(280, 176)
        Me.IMG9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG9.TabIndex = 2250
        Me.IMG9.TabStop = False
        '
        'BTN8
        '
        Me.BTN8.AutoEllipsis = True
        Me.BTN8.BackColor = System.Drawing.Color.Black
        Me.BTN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN8.ForeColor = System.Drawing.Color.White
        Me.BTN8.Location = New System.Drawing.Point(8, 202)
        Me.BTN8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN8.Name = "BTN8"
        Me.BTN8.Size = New System.Drawing.Size(280, 30)
        Me.BTN8.TabIndex = 2247
        Me.BTN8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN7
        '
        Me.BTN7.AutoEllipsis = True
        Me.BTN7.BackColor = System.Drawing.Color.Black
        Me.BTN7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN7.ForeColor = System.Drawing.Color.White
        Me.BTN7.Location = New System.Drawing.Point(8, 202)
        Me.BTN7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN7.Name = "BTN7"
        Me.BTN7.Size = New System.Drawing.Size(280, 30)
        Me.BTN7.TabIndex = 2246
        Me.BTN7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN6
        '
        Me.BTN6.AutoEllipsis = True
        Me.BTN6.BackColor = System.Drawing.Color.Black
        Me.BTN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN6.ForeColor = System.Drawing.Color.White
        Me.BTN6.Location = New System.Drawing.Point(8, 202)
        Me.BTN6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN6.Name = "BTN6"
        Me.BTN6.Size = New System.Drawing.Size(280, 30)
        Me.BTN6.TabIndex = 2243
        Me.BTN6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN5
        '
        Me.BTN5.AutoEllipsis = True
        Me.BTN5.BackColor = System.Drawing.Color.Black
        Me.BTN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN5.ForeColor = System.Drawing.Color.White
        Me.BTN5.Location = New System.Drawing.Point(8, 202)
        Me.BTN5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN5.Name = "BTN5"
        Me.BTN5.Size = New System.Drawing.Size(280, 30)
        Me.BTN5.TabIndex = 2242
        Me.BTN5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN4
        '
        Me.BTN4.AutoEllipsis = True
        Me.BTN4.BackColor = System.Drawing.Color.Black
        Me.BTN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN4.ForeColor = System.Drawing.Color.White
        Me.BTN4.Location = New System.Drawing.Point(8, 202)
        Me.BTN4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN4.Name = "BTN4"
        Me.BTN4.Size = New System.Drawing.Size(280, 30)
        Me.BTN4.TabIndex = 2239
        Me.BTN4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN3
        '
        Me.BTN3.AutoEllipsis = True
        Me.BTN3.BackColor = System.Drawing.Color.Black
        Me.BTN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN3.ForeColor = System.Drawing.Color.White
        Me.BTN3.Location = New System.Drawing.Point(8, 202)
        Me.BTN3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN3.Name = "BTN3"
        Me.BTN3.Size = New System.Drawing.Size(280, 30)
        Me.BTN3.TabIndex = 2238
        Me.BTN3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN2
        '
        Me.BTN2.AutoEllipsis = True
        Me.BTN2.BackColor = System.Drawing.Color.Black
        Me.BTN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN2.ForeColor = System.Drawing.Color.White
        Me.BTN2.Location = New System.Drawing.Point(8, 202)
        Me.BTN2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN2.Name = "BTN2"
        Me.BTN2.Size = New System.Drawing.Size(280, 30)
        Me.BTN2.TabIndex = 2235
        Me.BTN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN1
        '
        Me.BTN1.AutoEllipsis = True
        Me.BTN1.BackColor = System.Drawing.Color.Black
        Me.BTN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN1.ForeColor = System.Drawing.Color.White
        Me.BTN1.Location = New System.Drawing.Point(8, 202)
        Me.BTN1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN1.Name = "BTN1"
        Me.BTN1.Size = New System.Drawing.Size(280, 30)
        Me.BTN1.TabIndex = 2165
        Me.BTN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IMG8
        '
        Me.IMG8.BackColor = System.Drawing.Color.Black
        Me.IMG8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG8.Location = New System.Drawing.Point(8, 8)
        Me.IMG8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG8.Name = "IMG8"
        Me.IMG8.Size = New System.Drawing.Size(280, 176)
        Me.IMG8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG8.TabIndex = 2228
        Me.IMG8.TabStop = False
        '
        'IMG7
        '
        Me.IMG7.BackColor = System.Drawing.Color.Black
        Me.IMG7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG7.Location = New System.Drawing.Point(8, 8)
        Me.IMG7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG7.Name = "IMG7"
        Me.IMG7.Size = New System.Drawing.Size(280, 176)
        Me.IMG7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG7.TabIndex = 2227
        Me.IMG7.TabStop = False
        '
        'IMG6
        '
        Me.IMG6.BackColor = System.Drawing.Color.Black
        Me.IMG6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG6.Location = New System.Drawing.Point(8, 8)
        Me.IMG6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG6.Name = "IMG6"
        Me.IMG6.Size = New System.Drawing.Size(280, 176)
        Me.IMG6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG6.TabIndex = 2224
        Me.IMG6.TabStop = False
        '
        'IMG5
        '
        Me.IMG5.BackColor = System.Drawing.Color.Black
        Me.IMG5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG5.Location = New System.Drawing.Point(8, 8)
        Me.IMG5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG5.Name = "IMG5"
        Me.IMG5.Size = New System.Drawing.Size(280, 176)
        Me.IMG5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG5.TabIndex = 2223
        Me.IMG5.TabStop = False
        '
        'IMG4
        '
        Me.IMG4.BackColor = System.Drawing.Color.Black
        Me.IMG4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG4.Location = New System.Drawing.Point(8, 8)
        Me.IMG4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG4.Name = "IMG4"
        Me.IMG4.Size = New System.Drawing.Size(280, 176)
        Me.IMG4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG4.TabIndex = 2220
        Me.IMG4.TabStop = False
        '
        'IMG3
        '
        Me.IMG3.BackColor = System.Drawing.Color.Black
        Me.IMG3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG3.Location = New System.Drawing.Point(8, 8)
        Me.IMG3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG3.Name = "IMG3"
        Me.IMG3.Size = New System.Drawing.Size(280, 176)
        Me.IMG3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG3.TabIndex = 2219
        Me.IMG3.TabStop = False
        '
        'IMG2
        '
        Me.IMG2.BackColor = System.Drawing.Color.Black
        Me.IMG2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG2.Location = New System.Drawing.Point(8, 8)
        Me.IMG2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG2.Name = "IMG2"
        Me.IMG2.Size = New System.Drawing.Size(280, 176)
        Me.IMG2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG2.TabIndex = 2216
        Me.IMG2.TabStop = False
        '
        'IMG1
        '
        Me.IMG1.BackColor = System.Drawing.Color.Black
        Me.IMG1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMG1.Location = New System.Drawing.Point(8, 8)
        Me.IMG1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.IMG1.Name = "IMG1"
        Me.IMG1.Size = New System.Drawing.Size(280, 176)
        Me.IMG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IMG1.TabIndex = 2215
        Me.IMG1.TabStop = False
        '
        'FRM_Locations
        '
        Me.FRM_Locations.BackColor = System.Drawing.Color.Black
        Me.FRM_Locations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FRM_Locations.Controls.Add(Me.Value_LocationNotes)
        Me.FRM_Locations.Controls.Add(Me.BTN_ActualLat)
        Me.FRM_Locations.Controls.Add(Me.BTN_ActualLong)
        Me.FRM_Locations.Controls.Add(Me.BTN_ActualRadius)
        Me.FRM_Locations.Controls.Add(Me.BTN_ActualPlanet)
        Me.FRM_Locations.Controls.Add(Me.BTN_ActualSector)
        Me.FRM_Locations.Controls.Add(Me.BTN_ActualSystem)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationRadius)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationRadius)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationRadius)
        Me.FRM_Locations.Controls.Add(Me.Label162)
        Me.FRM_Locations.Controls.Add(Me.PIC_LocationRadius)
        Me.FRM_Locations.Controls.Add(Me.Label106)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationVisits)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationVisits)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationVisits)
        Me.FRM_Locations.Controls.Add(Me.Label111)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationDistance)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationDistance)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationDistance)
        Me.FRM_Locations.Controls.Add(Me.Label163)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationSectorID)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationSectorID)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationSectorID)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationLongitude)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationLongitude)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationLongitude)
        Me.FRM_Locations.Controls.Add(Me.Label173)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationLatitude)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationLatitude)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationLatitude)
        Me.FRM_Locations.Controls.Add(Me.Label179)
        Me.FRM_Locations.Controls.Add(Me.PIC_LocationLatLng)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationSystem)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationSystem)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationSystem)
        Me.FRM_Locations.Controls.Add(Me.Label183)
        Me.FRM_Locations.Controls.Add(Me.PIC_LocationSystem)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationNotes)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationPlanet)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationPlanet)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationPlanet)
        Me.FRM_Locations.Controls.Add(Me.Label208)
        Me.FRM_Locations.Controls.Add(Me.PIC_LocationPlanet)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationType)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationType)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationType)
        Me.FRM_Locations.Controls.Add(Me.Label212)
        Me.FRM_Locations.Controls.Add(Me.PIC_LocationType)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationName)
        Me.FRM_Locations.Controls.Add(Me.Chk_LocationName)
        Me.FRM_Locations.Controls.Add(Me.Value_LocationName)
        Me.FRM_Locations.Controls.Add(Me.Label216)
        Me.FRM_Locations.Controls.Add(Me.PIC_LocationName)
        Me.FRM_Locations.Controls.Add(Me.TXT_LocationData)
        Me.FRM_Locations.Controls.Add(Me.Label218)
        Me.FRM_Locations.Controls.Add(Me.Location_PlanetCover)
        Me.FRM_Locations.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Locations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Locations.Location = New System.Drawing.Point(18, 183)
        Me.FRM_Locations.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.FRM_Locations.Name = "FRM_Locations"
        Me.FRM_Locations.Size = New System.Drawing.Size(1240, 497)
        Me.FRM_Locations.TabIndex = 2165
        '
        'Value_LocationNotes
        '
        Me.Value_LocationNotes.BackColor = System.Drawing.Color.Black
        Me.Value_LocationNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_LocationNotes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_LocationNotes.Location = New System.Drawing.Point(614, 60)
        Me.Value_LocationNotes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Value_LocationNotes.Multiline = True
        Me.Value_LocationNotes.Name = "Value_LocationNotes"
        Me.Value_LocationNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Value_LocationNotes.Size = New System.Drawing.Size(610, 419)
        Me.Value_LocationNotes.TabIndex = 2166
        Me.Value_LocationNotes.TabStop = False
        '
        'BTN_ActualLat
        '
        Me.BTN_ActualLat.BackColor = System.Drawing.Color.Black
        Me.BTN_ActualLat.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ActualLat.Image = Global.Trade_Computer_Extension.My.Resources.Resources.SetRegion
        Me.BTN_ActualLat.Location = New System.Drawing.Point(304, 446)
        Me.BTN_ActualLat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_ActualLat.Name = "BTN_ActualLat"
        Me.BTN_ActualLat.Size = New System.Drawing.Size(28, 29)
        Me.BTN_ActualLat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ActualLat.TabIndex = 2273
        Me.BTN_ActualLat.TabStop = False
        '
        'BTN_ActualLong
        '
        Me.BTN_ActualLong.BackColor = System.Drawing.Color.Black
        Me.BTN_ActualLong.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ActualLong.Image = Global.Trade_Computer_Extension.My.Resources.Resources.SetRegion
        Me.BTN_ActualLong.Location = New System.Drawing.Point(568, 446)
        Me.BTN_ActualLong.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_ActualLong.Name = "BTN_ActualLong"
        Me.BTN_ActualLong.Size = New System.Drawing.Size(28, 29)
        Me.BTN_ActualLong.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ActualLong.TabIndex = 2272
        Me.BTN_ActualLong.TabStop = False
        '
        'BTN_ActualRadius
        '
        Me.BTN_ActualRadius.BackColor = System.Drawing.Color.Black
        Me.BTN_ActualRadius.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ActualRadius.Image = Global.Trade_Computer_Extension.My.Resources.Resources.SetRegion
        Me.BTN_ActualRadius.Location = New System.Drawing.Point(568, 374)
        Me.BTN_ActualRadius.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_ActualRadius.Name = "BTN_ActualRadius"
        Me.BTN_ActualRadius.Size = New System.Drawing.Size(28, 29)
        Me.BTN_ActualRadius.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ActualRadius.TabIndex = 2271
        Me.BTN_ActualRadius.TabStop = False
        '
        'BTN_ActualPlanet
        '
        Me.BTN_ActualPlanet.BackColor = System.Drawing.Color.Black
        Me.BTN_ActualPlanet.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ActualPlanet.Image = Global.Trade_Computer_Extension.My.Resources.Resources.SetRegion
        Me.BTN_ActualPlanet.Location = New System.Drawing.Point(568, 303)
        Me.BTN_ActualPlanet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_ActualPlanet.Name = "BTN_ActualPlanet"
        Me.BTN_ActualPlanet.Size = New System.Drawing.Size(28, 29)
        Me.BTN_ActualPlanet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ActualPlanet.TabIndex = 2270
        Me.BTN_ActualPlanet.TabStop = False
        '
        'BTN_ActualSector
        '
        Me.BTN_ActualSector.BackColor = System.Drawing.Color.Black
        Me.BTN_ActualSector.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ActualSector.Image = Global.Trade_Computer_Extension.My.Resources.Resources.SetRegion
        Me.BTN_ActualSector.Location = New System.Drawing.Point(568, 162)
        Me.BTN_ActualSector.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_ActualSector.Name = "BTN_ActualSector"
        Me.BTN_ActualSector.Size = New System.Drawing.Size(28, 29)
        Me.BTN_ActualSector.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ActualSector.TabIndex = 2269
        Me.BTN_ActualSector.TabStop = False
        '
        'BTN_ActualSystem
        '
        Me.BTN_ActualSystem.BackColor = System.Drawing.Color.Black
        Me.BTN_ActualSystem.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ActualSystem.Image = Global.Trade_Computer_Extension.My.Resources.Resources.SetRegion
        Me.BTN_ActualSystem.Location = New System.Drawing.Point(393, 162)
        Me.BTN_ActualSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_ActualSystem.Name = "BTN_ActualSystem"
        Me.BTN_ActualSystem.Size = New System.Drawing.Size(28, 29)
        Me.BTN_ActualSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ActualSystem.TabIndex = 2268
        Me.BTN_ActualSystem.TabStop = False
        '
        'TXT_LocationRadius
        '
        Me.TXT_LocationRadius.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationRadius.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationRadius.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationRadius.Location = New System.Drawing.Point(86, 346)
        Me.TXT_LocationRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationRadius.Name = "TXT_LocationRadius"
        Me.TXT_LocationRadius.Size = New System.Drawing.Size(514, 28)
        Me.TXT_LocationRadius.TabIndex = 2254
        Me.TXT_LocationRadius.Text = "PLANET RADIUS"
        Me.TXT_LocationRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationRadius
        '
        Me.Chk_LocationRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationRadius.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationRadius.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationRadius.Location = New System.Drawing.Point(80, 345)
        Me.Chk_LocationRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationRadius.Name = "Chk_LocationRadius"
        Me.Chk_LocationRadius.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationRadius.TabIndex = 2253
        Me.Chk_LocationRadius.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocationRadius
        '
        Me.Value_LocationRadius.AutoEllipsis = True
        Me.Value_LocationRadius.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationRadius.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationRadius.ForeColor = System.Drawing.Color.White
        Me.Value_LocationRadius.Location = New System.Drawing.Point(86, 374)
        Me.Value_LocationRadius.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationRadius.Name = "Value_LocationRadius"
        Me.Value_LocationRadius.Size = New System.Drawing.Size(477, 31)
        Me.Value_LocationRadius.TabIndex = 2251
        Me.Value_LocationRadius.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label162.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label162.Location = New System.Drawing.Point(82, 405)
        Me.Label162.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(518, 2)
        Me.Label162.TabIndex = 2252
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_LocationRadius
        '
        Me.PIC_LocationRadius.BackColor = System.Drawing.Color.Black
        Me.PIC_LocationRadius.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_LocationRadius.Location = New System.Drawing.Point(12, 345)
        Me.PIC_LocationRadius.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_LocationRadius.Name = "PIC_LocationRadius"
        Me.PIC_LocationRadius.Size = New System.Drawing.Size(60, 62)
        Me.PIC_LocationRadius.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_LocationRadius.TabIndex = 2250
        Me.PIC_LocationRadius.TabStop = False
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label106.Location = New System.Drawing.Point(432, 122)
        Me.Label106.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(165, 2)
        Me.Label106.TabIndex = 2247
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocationVisits
        '
        Me.Value_LocationVisits.AutoEllipsis = True
        Me.Value_LocationVisits.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationVisits.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationVisits.ForeColor = System.Drawing.Color.White
        Me.Value_LocationVisits.Location = New System.Drawing.Point(435, 91)
        Me.Value_LocationVisits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationVisits.Name = "Value_LocationVisits"
        Me.Value_LocationVisits.Size = New System.Drawing.Size(164, 31)
        Me.Value_LocationVisits.TabIndex = 2246
        Me.Value_LocationVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationVisits
        '
        Me.Chk_LocationVisits.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationVisits.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationVisits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationVisits.Location = New System.Drawing.Point(429, 62)
        Me.Chk_LocationVisits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationVisits.Name = "Chk_LocationVisits"
        Me.Chk_LocationVisits.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationVisits.TabIndex = 2248
        Me.Chk_LocationVisits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_LocationVisits
        '
        Me.TXT_LocationVisits.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationVisits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationVisits.Location = New System.Drawing.Point(435, 63)
        Me.TXT_LocationVisits.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationVisits.Name = "TXT_LocationVisits"
        Me.TXT_LocationVisits.Size = New System.Drawing.Size(164, 28)
        Me.TXT_LocationVisits.TabIndex = 2249
        Me.TXT_LocationVisits.Text = "VISITS"
        Me.TXT_LocationVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label111.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(434, 263)
        Me.Label111.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(165, 2)
        Me.Label111.TabIndex = 2234
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocationDistance
        '
        Me.Value_LocationDistance.AutoEllipsis = True
        Me.Value_LocationDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationDistance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationDistance.ForeColor = System.Drawing.Color.White
        Me.Value_LocationDistance.Location = New System.Drawing.Point(436, 232)
        Me.Value_LocationDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationDistance.Name = "Value_LocationDistance"
        Me.Value_LocationDistance.Size = New System.Drawing.Size(164, 31)
        Me.Value_LocationDistance.TabIndex = 2233
        Me.Value_LocationDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationDistance
        '
        Me.Chk_LocationDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationDistance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationDistance.Location = New System.Drawing.Point(430, 203)
        Me.Chk_LocationDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationDistance.Name = "Chk_LocationDistance"
        Me.Chk_LocationDistance.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationDistance.TabIndex = 2235
        Me.Chk_LocationDistance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_LocationDistance
        '
        Me.TXT_LocationDistance.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationDistance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationDistance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationDistance.Location = New System.Drawing.Point(436, 205)
        Me.TXT_LocationDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationDistance.Name = "TXT_LocationDistance"
        Me.TXT_LocationDistance.Size = New System.Drawing.Size(164, 28)
        Me.TXT_LocationDistance.TabIndex = 2236
        Me.TXT_LocationDistance.Text = "DISTANCE "
        Me.TXT_LocationDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label163.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label163.Location = New System.Drawing.Point(432, 192)
        Me.Label163.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(165, 2)
        Me.Label163.TabIndex = 2230
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocationSectorID
        '
        Me.Value_LocationSectorID.AutoEllipsis = True
        Me.Value_LocationSectorID.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationSectorID.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationSectorID.ForeColor = System.Drawing.Color.White
        Me.Value_LocationSectorID.Location = New System.Drawing.Point(435, 162)
        Me.Value_LocationSectorID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationSectorID.Name = "Value_LocationSectorID"
        Me.Value_LocationSectorID.Size = New System.Drawing.Size(128, 31)
        Me.Value_LocationSectorID.TabIndex = 2229
        Me.Value_LocationSectorID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationSectorID
        '
        Me.Chk_LocationSectorID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationSectorID.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationSectorID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationSectorID.Location = New System.Drawing.Point(429, 132)
        Me.Chk_LocationSectorID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationSectorID.Name = "Chk_LocationSectorID"
        Me.Chk_LocationSectorID.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationSectorID.TabIndex = 2231
        Me.Chk_LocationSectorID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_LocationSectorID
        '
        Me.TXT_LocationSectorID.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationSectorID.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationSectorID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationSectorID.Location = New System.Drawing.Point(435, 134)
        Me.TXT_LocationSectorID.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationSectorID.Name = "TXT_LocationSectorID"
        Me.TXT_LocationSectorID.Size = New System.Drawing.Size(164, 28)
        Me.TXT_LocationSectorID.TabIndex = 2232
        Me.TXT_LocationSectorID.Text = "SECTOR ID"
        Me.TXT_LocationSectorID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_LocationLongitude
        '
        Me.TXT_LocationLongitude.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationLongitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationLongitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationLongitude.Location = New System.Drawing.Point(350, 418)
        Me.TXT_LocationLongitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationLongitude.Name = "TXT_LocationLongitude"
        Me.TXT_LocationLongitude.Size = New System.Drawing.Size(250, 28)
        Me.TXT_LocationLongitude.TabIndex = 2228
        Me.TXT_LocationLongitude.Text = "LONGITUDE"
        Me.TXT_LocationLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationLongitude
        '
        Me.Chk_LocationLongitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationLongitude.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationLongitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationLongitude.Location = New System.Drawing.Point(344, 417)
        Me.Chk_LocationLongitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationLongitude.Name = "Chk_LocationLongitude"
        Me.Chk_LocationLongitude.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationLongitude.TabIndex = 2227
        Me.Chk_LocationLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocationLongitude
        '
        Me.Value_LocationLongitude.AutoEllipsis = True
        Me.Value_LocationLongitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationLongitude.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationLongitude.ForeColor = System.Drawing.Color.White
        Me.Value_LocationLongitude.Location = New System.Drawing.Point(350, 446)
        Me.Value_LocationLongitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationLongitude.Name = "Value_LocationLongitude"
        Me.Value_LocationLongitude.Size = New System.Drawing.Size(213, 31)
        Me.Value_LocationLongitude.TabIndex = 2225
        Me.Value_LocationLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label173.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label173.Location = New System.Drawing.Point(346, 477)
        Me.Label173.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(254, 2)
        Me.Label173.TabIndex = 2226
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_LocationLatitude
        '
        Me.TXT_LocationLatitude.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationLatitude.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationLatitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationLatitude.Location = New System.Drawing.Point(86, 418)
        Me.TXT_LocationLatitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationLatitude.Name = "TXT_LocationLatitude"
        Me.TXT_LocationLatitude.Size = New System.Drawing.Size(250, 28)
        Me.TXT_LocationLatitude.TabIndex = 2224
        Me.TXT_LocationLatitude.Text = "LATITUDE"
        Me.TXT_LocationLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationLatitude
        '
        Me.Chk_LocationLatitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationLatitude.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationLatitude.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationLatitude.Location = New System.Drawing.Point(80, 417)
        Me.Chk_LocationLatitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationLatitude.Name = "Chk_LocationLatitude"
        Me.Chk_LocationLatitude.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationLatitude.TabIndex = 2223
        Me.Chk_LocationLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocationLatitude
        '
        Me.Value_LocationLatitude.AutoEllipsis = True
        Me.Value_LocationLatitude.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationLatitude.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationLatitude.ForeColor = System.Drawing.Color.White
        Me.Value_LocationLatitude.Location = New System.Drawing.Point(86, 446)
        Me.Value_LocationLatitude.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationLatitude.Name = "Value_LocationLatitude"
        Me.Value_LocationLatitude.Size = New System.Drawing.Size(213, 31)
        Me.Value_LocationLatitude.TabIndex = 2221
        Me.Value_LocationLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label179.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label179.Location = New System.Drawing.Point(82, 477)
        Me.Label179.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(254, 2)
        Me.Label179.TabIndex = 2222
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_LocationLatLng
        '
        Me.PIC_LocationLatLng.BackColor = System.Drawing.Color.Black
        Me.PIC_LocationLatLng.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_LocationLatLng.Location = New System.Drawing.Point(12, 417)
        Me.PIC_LocationLatLng.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_LocationLatLng.Name = "PIC_LocationLatLng"
        Me.PIC_LocationLatLng.Size = New System.Drawing.Size(60, 62)
        Me.PIC_LocationLatLng.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_LocationLatLng.TabIndex = 2220
        Me.PIC_LocationLatLng.TabStop = False
        '
        'TXT_LocationSystem
        '
        Me.TXT_LocationSystem.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationSystem.Location = New System.Drawing.Point(86, 134)
        Me.TXT_LocationSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationSystem.Name = "TXT_LocationSystem"
        Me.TXT_LocationSystem.Size = New System.Drawing.Size(338, 28)
        Me.TXT_LocationSystem.TabIndex = 2219
        Me.TXT_LocationSystem.Text = "STAR SYSTEM NAME"
        Me.TXT_LocationSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationSystem
        '
        Me.Chk_LocationSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationSystem.Location = New System.Drawing.Point(80, 132)
        Me.Chk_LocationSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationSystem.Name = "Chk_LocationSystem"
        Me.Chk_LocationSystem.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationSystem.TabIndex = 2218
        Me.Chk_LocationSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocationSystem
        '
        Me.Value_LocationSystem.AutoEllipsis = True
        Me.Value_LocationSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationSystem.ForeColor = System.Drawing.Color.White
        Me.Value_LocationSystem.Location = New System.Drawing.Point(86, 162)
        Me.Value_LocationSystem.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationSystem.Name = "Value_LocationSystem"
        Me.Value_LocationSystem.Size = New System.Drawing.Size(302, 31)
        Me.Value_LocationSystem.TabIndex = 2216
        Me.Value_LocationSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label183.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label183.Location = New System.Drawing.Point(82, 192)
        Me.Label183.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(340, 2)
        Me.Label183.TabIndex = 2217
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_LocationSystem
        '
        Me.PIC_LocationSystem.BackColor = System.Drawing.Color.Black
        Me.PIC_LocationSystem.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_LocationSystem.Location = New System.Drawing.Point(12, 132)
        Me.PIC_LocationSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_LocationSystem.Name = "PIC_LocationSystem"
        Me.PIC_LocationSystem.Size = New System.Drawing.Size(60, 62)
        Me.PIC_LocationSystem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_LocationSystem.TabIndex = 2215
        Me.PIC_LocationSystem.TabStop = False
        '
        'TXT_LocationNotes
        '
        Me.TXT_LocationNotes.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationNotes.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationNotes.ForeColor = System.Drawing.Color.White
        Me.TXT_LocationNotes.Location = New System.Drawing.Point(615, 14)
        Me.TXT_LocationNotes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationNotes.Name = "TXT_LocationNotes"
        Me.TXT_LocationNotes.Size = New System.Drawing.Size(609, 40)
        Me.TXT_LocationNotes.TabIndex = 2214
        Me.TXT_LocationNotes.Text = "LOCATION NOTES"
        Me.TXT_LocationNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_LocationPlanet
        '
        Me.TXT_LocationPlanet.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationPlanet.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationPlanet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationPlanet.Location = New System.Drawing.Point(86, 275)
        Me.TXT_LocationPlanet.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationPlanet.Name = "TXT_LocationPlanet"
        Me.TXT_LocationPlanet.Size = New System.Drawing.Size(514, 28)
        Me.TXT_LocationPlanet.TabIndex = 2173
        Me.TXT_LocationPlanet.Text = "PLANET NAME"
        Me.TXT_LocationPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationPlanet
        '
        Me.Chk_LocationPlanet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationPlanet.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationPlanet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationPlanet.Location = New System.Drawing.Point(80, 274)
        Me.Chk_LocationPlanet.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Chk_LocationPlanet.Name = "Chk_LocationPlanet"
        Me.Chk_LocationPlanet.Size = New System.Drawing.Size(6, 62)
        Me.Chk_LocationPlanet.TabIndex = 2172
        Me.Chk_LocationPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_LocationPlanet
        '
        Me.Value_LocationPlanet.AutoEllipsis = True
        Me.Value_LocationPlanet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_LocationPlanet.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_LocationPlanet.ForeColor = System.Drawing.Color.White
        Me.Value_LocationPlanet.Location = New System.Drawing.Point(86, 303)
        Me.Value_LocationPlanet.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_LocationPlanet.Name = "Value_LocationPlanet"
        Me.Value_LocationPlanet.Size = New System.Drawing.Size(477, 31)
        Me.Value_LocationPlanet.TabIndex = 2170
        Me.Value_LocationPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label208
        '
        Me.Label208.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label208.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label208.Location = New System.Drawing.Point(82, 334)
        Me.Label208.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(518, 2)
        Me.Label208.TabIndex = 2171
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_LocationPlanet
        '
        Me.PIC_LocationPlanet.BackColor = System.Drawing.Color.Black
        Me.PIC_LocationPlanet.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_LocationPlanet.Location = New System.Drawing.Point(12, 274)
        Me.PIC_LocationPlanet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PIC_LocationPlanet.Name = "PIC_LocationPlanet"
        Me.PIC_LocationPlanet.Size = New System.Drawing.Size(60, 62)
        Me.PIC_LocationPlanet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_LocationPlanet.TabIndex = 2169
        Me.PIC_LocationPlanet.TabStop = False
        '
        'TXT_LocationType
        '
        Me.TXT_LocationType.BackColor = System.Drawing.Color.Black
        Me.TXT_LocationType.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_LocationType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_LocationType.Location = New System.Drawing.Point(86, 205)
        Me.TXT_LocationType.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_LocationType.Name = "TXT_LocationType"
        Me.TXT_LocationType.Size = New System.Drawing.Size(338, 28)
        Me.TXT_LocationType.TabIndex = 2168
        Me.TXT_LocationType.Text = "LOCATION TYPE"
        Me.TXT_LocationType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_LocationType
        '
        Me.Chk_LocationType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationType.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LocationType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Chk_LocationType.Location = New System.Drawing.Point(80, 203)
        Me.Chk_LocationType.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
    End Sub

End Class
