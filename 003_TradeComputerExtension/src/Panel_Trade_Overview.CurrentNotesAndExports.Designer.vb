Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'BTN_POS_Outfitting
        '
        Me.BTN_POS_Outfitting.BackColor = System.Drawing.Color.Black
        Me.BTN_POS_Outfitting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_POS_Outfitting.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_POS_Outfitting.ForeColor = System.Drawing.Color.White
        Me.BTN_POS_Outfitting.Location = New System.Drawing.Point(258, 435)
        Me.BTN_POS_Outfitting.Name = "BTN_POS_Outfitting"
        Me.BTN_POS_Outfitting.Size = New System.Drawing.Size(117, 29)
        Me.BTN_POS_Outfitting.TabIndex = 1128
        Me.BTN_POS_Outfitting.Text = "OUTFITTING"
        Me.BTN_POS_Outfitting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_POS_Shipyard
        '
        Me.BTN_POS_Shipyard.AutoEllipsis = True
        Me.BTN_POS_Shipyard.BackColor = System.Drawing.Color.Black
        Me.BTN_POS_Shipyard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_POS_Shipyard.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_POS_Shipyard.ForeColor = System.Drawing.Color.White
        Me.BTN_POS_Shipyard.Location = New System.Drawing.Point(381, 435)
        Me.BTN_POS_Shipyard.Name = "BTN_POS_Shipyard"
        Me.BTN_POS_Shipyard.Size = New System.Drawing.Size(117, 29)
        Me.BTN_POS_Shipyard.TabIndex = 1129
        Me.BTN_POS_Shipyard.Text = "SHIPYARD"
        Me.BTN_POS_Shipyard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Note
        '
        Me.POS_Note.AcceptsReturn = True
        Me.POS_Note.AcceptsTab = True
        Me.POS_Note.BackColor = System.Drawing.Color.Black
        Me.POS_Note.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.POS_Note.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Note.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Note.Location = New System.Drawing.Point(3, 15)
        Me.POS_Note.Multiline = True
        Me.POS_Note.Name = "POS_Note"
        Me.POS_Note.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.POS_Note.Size = New System.Drawing.Size(602, 264)
        Me.POS_Note.TabIndex = 1132
        '
        'FRM_POS_Notes
        '
        Me.FRM_POS_Notes.BackColor = System.Drawing.Color.Black
        Me.FRM_POS_Notes.Controls.Add(Me.POS_Note)
        Me.FRM_POS_Notes.Controls.Add(Me.BTN_POS_SaveNotes)
        Me.FRM_POS_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_POS_Notes.ForeColor = System.Drawing.Color.White
        Me.FRM_POS_Notes.Location = New System.Drawing.Point(12, 467)
        Me.FRM_POS_Notes.Name = "FRM_POS_Notes"
        Me.FRM_POS_Notes.Size = New System.Drawing.Size(610, 313)
        Me.FRM_POS_Notes.TabIndex = 1131
        Me.FRM_POS_Notes.TabStop = False
        '
        'BTN_POS_SaveNotes
        '
        Me.BTN_POS_SaveNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_POS_SaveNotes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_POS_SaveNotes.ForeColor = System.Drawing.Color.Black
        Me.BTN_POS_SaveNotes.Location = New System.Drawing.Point(6, 286)
        Me.BTN_POS_SaveNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_POS_SaveNotes.Name = "BTN_POS_SaveNotes"
        Me.BTN_POS_SaveNotes.Size = New System.Drawing.Size(599, 19)
        Me.BTN_POS_SaveNotes.TabIndex = 1184
        Me.BTN_POS_SaveNotes.Text = "SAVE CHANGES"
        Me.BTN_POS_SaveNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_POS_SaveNotes.Visible = False
        '
        'FRM_POS_Exports
        '
        Me.FRM_POS_Exports.BackColor = System.Drawing.Color.Black
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Exports_SRT_Balance)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Exports_SRT_Price)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon10)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon9)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon8)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon7)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon6)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon5)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon4)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon3)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon2)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Icon1)
        Me.FRM_POS_Exports.Controls.Add(Me.Label7)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Exports_TypeIcon)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Exports_SRT_Stock)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Exports_SRT_Name)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock10)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock9)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock8)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock7)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock6)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock5)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock4)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock3)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock2)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Stock1)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance10)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price10)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance9)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price9)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance8)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price8)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance7)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price7)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance6)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price6)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance5)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price5)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance4)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price4)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance3)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price3)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance2)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price2)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Balance1)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Price1)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_SB_Export)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name10)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name9)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name8)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name7)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name6)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name5)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name4)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name3)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name2)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Name1)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back10)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back9)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back8)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back7)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back6)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back5)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back4)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back3)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back2)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Export_Back1)
        Me.FRM_POS_Exports.Controls.Add(Me.POS_Exports_Highlight)
        Me.FRM_POS_Exports.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_POS_Exports.ForeColor = System.Drawing.Color.White
        Me.FRM_POS_Exports.Location = New System.Drawing.Point(12, 467)
        Me.FRM_POS_Exports.Name = "FRM_POS_Exports"
        Me.FRM_POS_Exports.Size = New System.Drawing.Size(610, 313)
        Me.FRM_POS_Exports.TabIndex = 1132
        Me.FRM_POS_Exports.TabStop = False
        '
        'POS_Exports_SRT_Balance
        '
        Me.POS_Exports_SRT_Balance.AutoEllipsis = True
        Me.POS_Exports_SRT_Balance.BackColor = System.Drawing.Color.Black
        Me.POS_Exports_SRT_Balance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Exports_SRT_Balance.ForeColor = System.Drawing.Color.White
        Me.POS_Exports_SRT_Balance.Location = New System.Drawing.Point(491, 18)
        Me.POS_Exports_SRT_Balance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Exports_SRT_Balance.Name = "POS_Exports_SRT_Balance"
        Me.POS_Exports_SRT_Balance.Size = New System.Drawing.Size(90, 20)
        Me.POS_Exports_SRT_Balance.TabIndex = 2207
        Me.POS_Exports_SRT_Balance.Text = "BALANCE"
        Me.POS_Exports_SRT_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Exports_SRT_Price
        '
        Me.POS_Exports_SRT_Price.AutoEllipsis = True
        Me.POS_Exports_SRT_Price.BackColor = System.Drawing.Color.Black
        Me.POS_Exports_SRT_Price.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Exports_SRT_Price.ForeColor = System.Drawing.Color.White
        Me.POS_Exports_SRT_Price.Location = New System.Drawing.Point(393, 18)
        Me.POS_Exports_SRT_Price.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Exports_SRT_Price.Name = "POS_Exports_SRT_Price"
        Me.POS_Exports_SRT_Price.Size = New System.Drawing.Size(90, 20)
        Me.POS_Exports_SRT_Price.TabIndex = 2206
        Me.POS_Exports_SRT_Price.Text = "PRICE"
        Me.POS_Exports_SRT_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Export_Icon10
        '
        Me.POS_Export_Icon10.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon10.Location = New System.Drawing.Point(6, 282)
        Me.POS_Export_Icon10.Name = "POS_Export_Icon10"
        Me.POS_Export_Icon10.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon10.TabIndex = 2205
        Me.POS_Export_Icon10.TabStop = False
        '
        'POS_Export_Icon9
        '
        Me.POS_Export_Icon9.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon9.Location = New System.Drawing.Point(6, 256)
        Me.POS_Export_Icon9.Name = "POS_Export_Icon9"
        Me.POS_Export_Icon9.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon9.TabIndex = 2204
        Me.POS_Export_Icon9.TabStop = False
        '
        'POS_Export_Icon8
        '
        Me.POS_Export_Icon8.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon8.Location = New System.Drawing.Point(6, 230)
        Me.POS_Export_Icon8.Name = "POS_Export_Icon8"
        Me.POS_Export_Icon8.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon8.TabIndex = 2203
        Me.POS_Export_Icon8.TabStop = False
        '
        'POS_Export_Icon7
        '
        Me.POS_Export_Icon7.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon7.Location = New System.Drawing.Point(6, 204)
        Me.POS_Export_Icon7.Name = "POS_Export_Icon7"
        Me.POS_Export_Icon7.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon7.TabIndex = 2202
        Me.POS_Export_Icon7.TabStop = False
        '
        'POS_Export_Icon6
        '
        Me.POS_Export_Icon6.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon6.Location = New System.Drawing.Point(6, 178)
        Me.POS_Export_Icon6.Name = "POS_Export_Icon6"
        Me.POS_Export_Icon6.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon6.TabIndex = 2201
        Me.POS_Export_Icon6.TabStop = False
        '
        'POS_Export_Icon5
        '
        Me.POS_Export_Icon5.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon5.Location = New System.Drawing.Point(6, 152)
        Me.POS_Export_Icon5.Name = "POS_Export_Icon5"
        Me.POS_Export_Icon5.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon5.TabIndex = 2200
        Me.POS_Export_Icon5.TabStop = False
        '
        'POS_Export_Icon4
        '
        Me.POS_Export_Icon4.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon4.Location = New System.Drawing.Point(6, 126)
        Me.POS_Export_Icon4.Name = "POS_Export_Icon4"
        Me.POS_Export_Icon4.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon4.TabIndex = 2199
        Me.POS_Export_Icon4.TabStop = False
        '
        'POS_Export_Icon3
        '
        Me.POS_Export_Icon3.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon3.Location = New System.Drawing.Point(6, 100)
        Me.POS_Export_Icon3.Name = "POS_Export_Icon3"
        Me.POS_Export_Icon3.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon3.TabIndex = 2198
        Me.POS_Export_Icon3.TabStop = False
        '
        'POS_Export_Icon2
        '
        Me.POS_Export_Icon2.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon2.Location = New System.Drawing.Point(6, 74)
        Me.POS_Export_Icon2.Name = "POS_Export_Icon2"
        Me.POS_Export_Icon2.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon2.TabIndex = 2197
        Me.POS_Export_Icon2.TabStop = False
        '
        'POS_Export_Icon1
        '
        Me.POS_Export_Icon1.BackColor = System.Drawing.Color.Black
        Me.POS_Export_Icon1.Location = New System.Drawing.Point(6, 48)
        Me.POS_Export_Icon1.Name = "POS_Export_Icon1"
        Me.POS_Export_Icon1.Size = New System.Drawing.Size(20, 20)
        Me.POS_Export_Icon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Export_Icon1.TabIndex = 2196
        Me.POS_Export_Icon1.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 38)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(575, 1)
        Me.Label7.TabIndex = 2195
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Exports_TypeIcon
        '
        Me.POS_Exports_TypeIcon.Image = My.Resources.Resources.Commodity_off
        Me.POS_Exports_TypeIcon.Location = New System.Drawing.Point(6, 18)
        Me.POS_Exports_TypeIcon.Name = "POS_Exports_TypeIcon"
        Me.POS_Exports_TypeIcon.Size = New System.Drawing.Size(20, 20)
        Me.POS_Exports_TypeIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.POS_Exports_TypeIcon.TabIndex = 2194
        Me.POS_Exports_TypeIcon.TabStop = False
        '
        'POS_Exports_SRT_Stock
        '
        Me.POS_Exports_SRT_Stock.AutoEllipsis = True
        Me.POS_Exports_SRT_Stock.BackColor = System.Drawing.Color.Black
        Me.POS_Exports_SRT_Stock.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Exports_SRT_Stock.ForeColor = System.Drawing.Color.White
        Me.POS_Exports_SRT_Stock.Location = New System.Drawing.Point(295, 18)
        Me.POS_Exports_SRT_Stock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Exports_SRT_Stock.Name = "POS_Exports_SRT_Stock"
        Me.POS_Exports_SRT_Stock.Size = New System.Drawing.Size(90, 20)
        Me.POS_Exports_SRT_Stock.TabIndex = 2193
        Me.POS_Exports_SRT_Stock.Text = "STOCK"
        Me.POS_Exports_SRT_Stock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Exports_SRT_Name
        '
        Me.POS_Exports_SRT_Name.AutoEllipsis = True
        Me.POS_Exports_SRT_Name.BackColor = System.Drawing.Color.Black
        Me.POS_Exports_SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Exports_SRT_Name.ForeColor = System.Drawing.Color.White
        Me.POS_Exports_SRT_Name.Location = New System.Drawing.Point(35, 18)
        Me.POS_Exports_SRT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Exports_SRT_Name.Name = "POS_Exports_SRT_Name"
        Me.POS_Exports_SRT_Name.Size = New System.Drawing.Size(252, 20)
        Me.POS_Exports_SRT_Name.TabIndex = 2192
        Me.POS_Exports_SRT_Name.Text = "COMMODITY"
        Me.POS_Exports_SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Export_Stock10
        '
        Me.POS_Export_Stock10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock10.Location = New System.Drawing.Point(295, 282)
        Me.POS_Export_Stock10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock10.Name = "POS_Export_Stock10"
        Me.POS_Export_Stock10.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock10.TabIndex = 1233
        Me.POS_Export_Stock10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock9
        '
        Me.POS_Export_Stock9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock9.Location = New System.Drawing.Point(295, 256)
        Me.POS_Export_Stock9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock9.Name = "POS_Export_Stock9"
        Me.POS_Export_Stock9.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock9.TabIndex = 1232
        Me.POS_Export_Stock9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock8
        '
        Me.POS_Export_Stock8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock8.Location = New System.Drawing.Point(295, 230)
        Me.POS_Export_Stock8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock8.Name = "POS_Export_Stock8"
        Me.POS_Export_Stock8.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock8.TabIndex = 1231
        Me.POS_Export_Stock8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock7
        '
        Me.POS_Export_Stock7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock7.Location = New System.Drawing.Point(295, 204)
        Me.POS_Export_Stock7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock7.Name = "POS_Export_Stock7"
        Me.POS_Export_Stock7.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock7.TabIndex = 1230
        Me.POS_Export_Stock7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock6
        '
        Me.POS_Export_Stock6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock6.Location = New System.Drawing.Point(295, 178)
        Me.POS_Export_Stock6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock6.Name = "POS_Export_Stock6"
        Me.POS_Export_Stock6.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock6.TabIndex = 1228
        Me.POS_Export_Stock6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock5
        '
        Me.POS_Export_Stock5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock5.Location = New System.Drawing.Point(295, 152)
        Me.POS_Export_Stock5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock5.Name = "POS_Export_Stock5"
        Me.POS_Export_Stock5.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock5.TabIndex = 1227
        Me.POS_Export_Stock5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock4
        '
        Me.POS_Export_Stock4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock4.Location = New System.Drawing.Point(295, 126)
        Me.POS_Export_Stock4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock4.Name = "POS_Export_Stock4"
        Me.POS_Export_Stock4.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock4.TabIndex = 1226
        Me.POS_Export_Stock4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock3
        '
        Me.POS_Export_Stock3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock3.Location = New System.Drawing.Point(295, 100)
        Me.POS_Export_Stock3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock3.Name = "POS_Export_Stock3"
        Me.POS_Export_Stock3.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock3.TabIndex = 1225
        Me.POS_Export_Stock3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock2
        '
        Me.POS_Export_Stock2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock2.Location = New System.Drawing.Point(295, 74)
        Me.POS_Export_Stock2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock2.Name = "POS_Export_Stock2"
        Me.POS_Export_Stock2.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock2.TabIndex = 1224
        Me.POS_Export_Stock2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Stock1
        '
        Me.POS_Export_Stock1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Stock1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Stock1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Stock1.Location = New System.Drawing.Point(295, 48)
        Me.POS_Export_Stock1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Stock1.Name = "POS_Export_Stock1"
        Me.POS_Export_Stock1.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Stock1.TabIndex = 1223
        Me.POS_Export_Stock1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance10
        '
        Me.POS_Export_Balance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance10.Location = New System.Drawing.Point(491, 282)
        Me.POS_Export_Balance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance10.Name = "POS_Export_Balance10"
        Me.POS_Export_Balance10.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance10.TabIndex = 715
        Me.POS_Export_Balance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price10
        '
        Me.POS_Export_Price10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price10.Location = New System.Drawing.Point(393, 282)
        Me.POS_Export_Price10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price10.Name = "POS_Export_Price10"
        Me.POS_Export_Price10.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price10.TabIndex = 714
        Me.POS_Export_Price10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance9
        '
        Me.POS_Export_Balance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance9.Location = New System.Drawing.Point(491, 256)
        Me.POS_Export_Balance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance9.Name = "POS_Export_Balance9"
        Me.POS_Export_Balance9.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance9.TabIndex = 712
        Me.POS_Export_Balance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price9
        '
        Me.POS_Export_Price9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price9.Location = New System.Drawing.Point(393, 256)
        Me.POS_Export_Price9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price9.Name = "POS_Export_Price9"
        Me.POS_Export_Price9.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price9.TabIndex = 711
        Me.POS_Export_Price9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance8
        '
        Me.POS_Export_Balance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance8.Location = New System.Drawing.Point(491, 230)
        Me.POS_Export_Balance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance8.Name = "POS_Export_Balance8"
        Me.POS_Export_Balance8.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance8.TabIndex = 709
        Me.POS_Export_Balance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price8
        '
        Me.POS_Export_Price8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price8.Location = New System.Drawing.Point(393, 230)
        Me.POS_Export_Price8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price8.Name = "POS_Export_Price8"
        Me.POS_Export_Price8.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price8.TabIndex = 708
        Me.POS_Export_Price8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance7
        '
        Me.POS_Export_Balance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance7.Location = New System.Drawing.Point(491, 204)
        Me.POS_Export_Balance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance7.Name = "POS_Export_Balance7"
        Me.POS_Export_Balance7.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance7.TabIndex = 706
        Me.POS_Export_Balance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price7
        '
        Me.POS_Export_Price7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price7.Location = New System.Drawing.Point(393, 204)
        Me.POS_Export_Price7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price7.Name = "POS_Export_Price7"
        Me.POS_Export_Price7.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price7.TabIndex = 705
        Me.POS_Export_Price7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance6
        '
        Me.POS_Export_Balance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance6.Location = New System.Drawing.Point(491, 178)
        Me.POS_Export_Balance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance6.Name = "POS_Export_Balance6"
        Me.POS_Export_Balance6.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance6.TabIndex = 700
        Me.POS_Export_Balance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price6
        '
        Me.POS_Export_Price6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price6.Location = New System.Drawing.Point(393, 178)
        Me.POS_Export_Price6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price6.Name = "POS_Export_Price6"
        Me.POS_Export_Price6.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price6.TabIndex = 699
        Me.POS_Export_Price6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance5
        '
        Me.POS_Export_Balance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance5.Location = New System.Drawing.Point(491, 152)
        Me.POS_Export_Balance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance5.Name = "POS_Export_Balance5"
        Me.POS_Export_Balance5.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance5.TabIndex = 697
        Me.POS_Export_Balance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price5
        '
        Me.POS_Export_Price5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price5.Location = New System.Drawing.Point(393, 152)
        Me.POS_Export_Price5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price5.Name = "POS_Export_Price5"
        Me.POS_Export_Price5.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price5.TabIndex = 696
        Me.POS_Export_Price5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance4
        '
        Me.POS_Export_Balance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance4.Location = New System.Drawing.Point(491, 126)
        Me.POS_Export_Balance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance4.Name = "POS_Export_Balance4"
        Me.POS_Export_Balance4.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance4.TabIndex = 694
        Me.POS_Export_Balance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price4
        '
        Me.POS_Export_Price4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price4.Location = New System.Drawing.Point(393, 126)
        Me.POS_Export_Price4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price4.Name = "POS_Export_Price4"
        Me.POS_Export_Price4.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price4.TabIndex = 693
        Me.POS_Export_Price4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance3
        '
        Me.POS_Export_Balance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance3.Location = New System.Drawing.Point(491, 100)
        Me.POS_Export_Balance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance3.Name = "POS_Export_Balance3"
        Me.POS_Export_Balance3.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance3.TabIndex = 691
        Me.POS_Export_Balance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price3
        '
        Me.POS_Export_Price3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price3.Location = New System.Drawing.Point(393, 100)
        Me.POS_Export_Price3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price3.Name = "POS_Export_Price3"
        Me.POS_Export_Price3.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price3.TabIndex = 690
        Me.POS_Export_Price3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance2
        '
        Me.POS_Export_Balance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance2.Location = New System.Drawing.Point(491, 74)
        Me.POS_Export_Balance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance2.Name = "POS_Export_Balance2"
        Me.POS_Export_Balance2.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance2.TabIndex = 688
        Me.POS_Export_Balance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price2
        '
        Me.POS_Export_Price2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price2.Location = New System.Drawing.Point(393, 74)
        Me.POS_Export_Price2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price2.Name = "POS_Export_Price2"
        Me.POS_Export_Price2.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price2.TabIndex = 687
        Me.POS_Export_Price2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Balance1
        '
        Me.POS_Export_Balance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Balance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Balance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Balance1.Location = New System.Drawing.Point(491, 48)
        Me.POS_Export_Balance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Balance1.Name = "POS_Export_Balance1"
        Me.POS_Export_Balance1.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Balance1.TabIndex = 685
        Me.POS_Export_Balance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_Export_Price1
        '
        Me.POS_Export_Price1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Price1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Price1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Price1.Location = New System.Drawing.Point(393, 48)
        Me.POS_Export_Price1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Price1.Name = "POS_Export_Price1"
        Me.POS_Export_Price1.Size = New System.Drawing.Size(90, 20)
        Me.POS_Export_Price1.TabIndex = 684
        Me.POS_Export_Price1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'POS_SB_Export
        '
        Me.POS_SB_Export.LargeChange = 1
        Me.POS_SB_Export.Location = New System.Drawing.Point(588, 48)
        Me.POS_SB_Export.Name = "POS_SB_Export"
        Me.POS_SB_Export.Size = New System.Drawing.Size(15, 254)
        Me.POS_SB_Export.TabIndex = 681
        '
        'POS_Export_Name10
        '
        Me.POS_Export_Name10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name10.Location = New System.Drawing.Point(35, 282)
        Me.POS_Export_Name10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name10.Name = "POS_Export_Name10"
        Me.POS_Export_Name10.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name10.TabIndex = 713
        Me.POS_Export_Name10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name9
        '
        Me.POS_Export_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name9.Location = New System.Drawing.Point(35, 256)
        Me.POS_Export_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name9.Name = "POS_Export_Name9"
        Me.POS_Export_Name9.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name9.TabIndex = 710
        Me.POS_Export_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name8
        '
        Me.POS_Export_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name8.Location = New System.Drawing.Point(35, 230)
        Me.POS_Export_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name8.Name = "POS_Export_Name8"
        Me.POS_Export_Name8.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name8.TabIndex = 707
        Me.POS_Export_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name7
        '
        Me.POS_Export_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name7.Location = New System.Drawing.Point(35, 204)
        Me.POS_Export_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name7.Name = "POS_Export_Name7"
        Me.POS_Export_Name7.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name7.TabIndex = 704
        Me.POS_Export_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name6
        '
        Me.POS_Export_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name6.Location = New System.Drawing.Point(35, 178)
        Me.POS_Export_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name6.Name = "POS_Export_Name6"
        Me.POS_Export_Name6.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name6.TabIndex = 698
        Me.POS_Export_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name5
        '
        Me.POS_Export_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name5.Location = New System.Drawing.Point(35, 152)
        Me.POS_Export_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name5.Name = "POS_Export_Name5"
        Me.POS_Export_Name5.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name5.TabIndex = 695
        Me.POS_Export_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name4
        '
        Me.POS_Export_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name4.Location = New System.Drawing.Point(35, 126)
        Me.POS_Export_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name4.Name = "POS_Export_Name4"
        Me.POS_Export_Name4.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name4.TabIndex = 692
        Me.POS_Export_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name3
        '
        Me.POS_Export_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name3.Location = New System.Drawing.Point(35, 100)
        Me.POS_Export_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name3.Name = "POS_Export_Name3"
        Me.POS_Export_Name3.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name3.TabIndex = 689
        Me.POS_Export_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name2
        '
        Me.POS_Export_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name2.Location = New System.Drawing.Point(35, 74)
        Me.POS_Export_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name2.Name = "POS_Export_Name2"
        Me.POS_Export_Name2.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name2.TabIndex = 686
        Me.POS_Export_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Name1
        '
        Me.POS_Export_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Name1.Location = New System.Drawing.Point(35, 48)
        Me.POS_Export_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Name1.Name = "POS_Export_Name1"
        Me.POS_Export_Name1.Size = New System.Drawing.Size(252, 20)
        Me.POS_Export_Name1.TabIndex = 681
        Me.POS_Export_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back10
        '
        Me.POS_Export_Back10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back10.Location = New System.Drawing.Point(35, 282)
        Me.POS_Export_Back10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back10.Name = "POS_Export_Back10"
        Me.POS_Export_Back10.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back10.TabIndex = 2217
        Me.POS_Export_Back10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back9
        '
        Me.POS_Export_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back9.Location = New System.Drawing.Point(35, 256)
        Me.POS_Export_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back9.Name = "POS_Export_Back9"
        Me.POS_Export_Back9.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back9.TabIndex = 2216
        Me.POS_Export_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back8
        '
        Me.POS_Export_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back8.Location = New System.Drawing.Point(35, 230)
        Me.POS_Export_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back8.Name = "POS_Export_Back8"
        Me.POS_Export_Back8.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back8.TabIndex = 2215
        Me.POS_Export_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back7
        '
        Me.POS_Export_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back7.Location = New System.Drawing.Point(35, 204)
        Me.POS_Export_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back7.Name = "POS_Export_Back7"
        Me.POS_Export_Back7.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back7.TabIndex = 2214
        Me.POS_Export_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back6
        '
        Me.POS_Export_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back6.Location = New System.Drawing.Point(35, 178)
        Me.POS_Export_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back6.Name = "POS_Export_Back6"
        Me.POS_Export_Back6.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back6.TabIndex = 2213
        Me.POS_Export_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back5
        '
        Me.POS_Export_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back5.Location = New System.Drawing.Point(35, 152)
        Me.POS_Export_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back5.Name = "POS_Export_Back5"
        Me.POS_Export_Back5.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back5.TabIndex = 2212
        Me.POS_Export_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back4
        '
        Me.POS_Export_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back4.Location = New System.Drawing.Point(35, 126)
        Me.POS_Export_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back4.Name = "POS_Export_Back4"
        Me.POS_Export_Back4.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back4.TabIndex = 2211
        Me.POS_Export_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back3
        '
        Me.POS_Export_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back3.Location = New System.Drawing.Point(35, 100)
        Me.POS_Export_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back3.Name = "POS_Export_Back3"
        Me.POS_Export_Back3.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back3.TabIndex = 2210
        Me.POS_Export_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back2
        '
        Me.POS_Export_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back2.Location = New System.Drawing.Point(35, 74)
        Me.POS_Export_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back2.Name = "POS_Export_Back2"
        Me.POS_Export_Back2.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back2.TabIndex = 2209
        Me.POS_Export_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Export_Back1
        '
        Me.POS_Export_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Export_Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Export_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Export_Back1.Location = New System.Drawing.Point(35, 48)
        Me.POS_Export_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Export_Back1.Name = "POS_Export_Back1"
        Me.POS_Export_Back1.Size = New System.Drawing.Size(546, 20)
        Me.POS_Export_Back1.TabIndex = 2208
        Me.POS_Export_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_Exports_Highlight
        '
        Me.POS_Exports_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Exports_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Exports_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Exports_Highlight.Location = New System.Drawing.Point(32, 45)
        Me.POS_Exports_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Exports_Highlight.Name = "POS_Exports_Highlight"
        Me.POS_Exports_Highlight.Size = New System.Drawing.Size(552, 26)
        Me.POS_Exports_Highlight.TabIndex = 1221
        Me.POS_Exports_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_OutfitView
        '
        Me.POS_OutfitView.BackColor = System.Drawing.Color.Black
        Me.POS_OutfitView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.POS_OutfitView.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_OutfitView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_OutfitView.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_OutfitView.Location = New System.Drawing.Point(6, 21)
    End Sub
End Class
