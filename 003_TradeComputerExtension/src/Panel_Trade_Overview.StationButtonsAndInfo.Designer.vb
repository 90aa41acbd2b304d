Partial Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'POS_OutfitView
        '
        Me.POS_OutfitView.Name = "POS_OutfitView"
        Me.POS_OutfitView.Size = New System.Drawing.Size(598, 279)
        Me.POS_OutfitView.TabIndex = 1134
        '
        'FRM_POS_Outfitting
        '
        Me.FRM_POS_Outfitting.BackColor = System.Drawing.Color.Black
        Me.FRM_POS_Outfitting.Controls.Add(Me.POS_OutfitView)
        Me.FRM_POS_Outfitting.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_POS_Outfitting.ForeColor = System.Drawing.Color.White
        Me.FRM_POS_Outfitting.Location = New System.Drawing.Point(12, 467)
        Me.FRM_POS_Outfitting.Name = "FRM_POS_Outfitting"
        Me.FRM_POS_Outfitting.Size = New System.Drawing.Size(610, 313)
        Me.FRM_POS_Outfitting.TabIndex = 1133
        Me.FRM_POS_Outfitting.TabStop = False
        '
        'FRM_POS_Shipyard
        '
        Me.FRM_POS_Shipyard.BackColor = System.Drawing.Color.Black
        Me.FRM_POS_Shipyard.Controls.Add(Me.LB_POS_Shipyard)
        Me.FRM_POS_Shipyard.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_POS_Shipyard.ForeColor = System.Drawing.Color.White
        Me.FRM_POS_Shipyard.Location = New System.Drawing.Point(12, 467)
        Me.FRM_POS_Shipyard.Name = "FRM_POS_Shipyard"
        Me.FRM_POS_Shipyard.Size = New System.Drawing.Size(610, 313)
        Me.FRM_POS_Shipyard.TabIndex = 1135
        Me.FRM_POS_Shipyard.TabStop = False
        '
        'LB_POS_Shipyard
        '
        Me.LB_POS_Shipyard.BackColor = System.Drawing.Color.Black
        Me.LB_POS_Shipyard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_POS_Shipyard.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_POS_Shipyard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_POS_Shipyard.FormattingEnabled = True
        Me.LB_POS_Shipyard.Location = New System.Drawing.Point(6, 20)
        Me.LB_POS_Shipyard.Name = "LB_POS_Shipyard"
        Me.LB_POS_Shipyard.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.LB_POS_Shipyard.Size = New System.Drawing.Size(598, 198)
        Me.LB_POS_Shipyard.Sorted = True
        Me.LB_POS_Shipyard.TabIndex = 1136
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(639, 60)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(595, 3)
        Me.Label33.TabIndex = 1139
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Advisor
        '
        Me.TXT_Advisor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Advisor.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_Advisor.ForeColor = System.Drawing.Color.Black
        Me.TXT_Advisor.Location = New System.Drawing.Point(639, 34)
        Me.TXT_Advisor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Advisor.Name = "TXT_Advisor"
        Me.TXT_Advisor.Size = New System.Drawing.Size(309, 29)
        Me.TXT_Advisor.TabIndex = 1138
        Me.TXT_Advisor.Text = "TRADE ADVISOR"
        Me.TXT_Advisor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_BestBuy
        '
        Me.BTN_BestBuy.AutoEllipsis = True
        Me.BTN_BestBuy.BackColor = System.Drawing.Color.Black
        Me.BTN_BestBuy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_BestBuy.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BestBuy.ForeColor = System.Drawing.Color.White
        Me.BTN_BestBuy.Location = New System.Drawing.Point(759, 435)
        Me.BTN_BestBuy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_BestBuy.Name = "BTN_BestBuy"
        Me.BTN_BestBuy.Size = New System.Drawing.Size(114, 29)
        Me.BTN_BestBuy.TabIndex = 1144
        Me.BTN_BestBuy.Text = "BEST BUY"
        Me.BTN_BestBuy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_BestSell
        '
        Me.BTN_BestSell.AutoEllipsis = True
        Me.BTN_BestSell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_BestSell.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_BestSell.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_BestSell.ForeColor = System.Drawing.Color.Black
        Me.BTN_BestSell.Location = New System.Drawing.Point(639, 435)
        Me.BTN_BestSell.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_BestSell.Name = "BTN_BestSell"
        Me.BTN_BestSell.Size = New System.Drawing.Size(114, 29)
        Me.BTN_BestSell.TabIndex = 1143
        Me.BTN_BestSell.Text = "BEST SELL"
        Me.BTN_BestSell.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label127.Location = New System.Drawing.Point(1249, 421)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(609, 3)
        Me.Label127.TabIndex = 1169
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_DES_Details
        '
        Me.TXT_DES_Details.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_DES_Details.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TXT_DES_Details.ForeColor = System.Drawing.Color.Black
        Me.TXT_DES_Details.Location = New System.Drawing.Point(1249, 395)
        Me.TXT_DES_Details.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_DES_Details.Name = "TXT_DES_Details"
        Me.TXT_DES_Details.Size = New System.Drawing.Size(309, 29)
        Me.TXT_DES_Details.TabIndex = 1168
        Me.TXT_DES_Details.Text = "STATION DETAILS"
        Me.TXT_DES_Details.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_DES_Shipyard
        '
        Me.FRM_DES_Shipyard.BackColor = System.Drawing.Color.Black
        Me.FRM_DES_Shipyard.Controls.Add(Me.LB_DES_Shipyard)
        Me.FRM_DES_Shipyard.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_DES_Shipyard.ForeColor = System.Drawing.Color.White
        Me.FRM_DES_Shipyard.Location = New System.Drawing.Point(1248, 467)
        Me.FRM_DES_Shipyard.Name = "FRM_DES_Shipyard"
        Me.FRM_DES_Shipyard.Size = New System.Drawing.Size(610, 313)
        Me.FRM_DES_Shipyard.TabIndex = 1145
        Me.FRM_DES_Shipyard.TabStop = False
        '
        'LB_DES_Shipyard
        '
        Me.LB_DES_Shipyard.BackColor = System.Drawing.Color.Black
        Me.LB_DES_Shipyard.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LB_DES_Shipyard.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_DES_Shipyard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_DES_Shipyard.FormattingEnabled = True
        Me.LB_DES_Shipyard.Location = New System.Drawing.Point(6, 26)
        Me.LB_DES_Shipyard.Name = "LB_DES_Shipyard"
        Me.LB_DES_Shipyard.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.LB_DES_Shipyard.Size = New System.Drawing.Size(598, 198)
        Me.LB_DES_Shipyard.Sorted = True
        Me.LB_DES_Shipyard.TabIndex = 1136
        '
        'FRM_DES_Outfitting
        '
        Me.FRM_DES_Outfitting.BackColor = System.Drawing.Color.Black
        Me.FRM_DES_Outfitting.Controls.Add(Me.DES_OutfitView)
        Me.FRM_DES_Outfitting.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_DES_Outfitting.ForeColor = System.Drawing.Color.White
        Me.FRM_DES_Outfitting.Location = New System.Drawing.Point(1248, 467)
        Me.FRM_DES_Outfitting.Name = "FRM_DES_Outfitting"
        Me.FRM_DES_Outfitting.Size = New System.Drawing.Size(610, 313)
        Me.FRM_DES_Outfitting.TabIndex = 1143
        Me.FRM_DES_Outfitting.TabStop = False
        '
        'DES_OutfitView
        '
        Me.DES_OutfitView.BackColor = System.Drawing.Color.Black
        Me.DES_OutfitView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DES_OutfitView.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_OutfitView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_OutfitView.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_OutfitView.Location = New System.Drawing.Point(6, 21)
        Me.DES_OutfitView.Name = "DES_OutfitView"
        Me.DES_OutfitView.Size = New System.Drawing.Size(598, 279)
        Me.DES_OutfitView.TabIndex = 1134
        '
        'FRM_DES_Notes
        '
        Me.FRM_DES_Notes.BackColor = System.Drawing.Color.Black
        Me.FRM_DES_Notes.Controls.Add(Me.DES_Note)
        Me.FRM_DES_Notes.Controls.Add(Me.BTN_DES_SaveNotes)
        Me.FRM_DES_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_DES_Notes.ForeColor = System.Drawing.Color.White
        Me.FRM_DES_Notes.Location = New System.Drawing.Point(1248, 467)
        Me.FRM_DES_Notes.Name = "FRM_DES_Notes"
        Me.FRM_DES_Notes.Size = New System.Drawing.Size(610, 313)
        Me.FRM_DES_Notes.TabIndex = 1141
        Me.FRM_DES_Notes.TabStop = False
        '
        'DES_Note
        '
        Me.DES_Note.AcceptsReturn = True
        Me.DES_Note.AcceptsTab = True
        Me.DES_Note.BackColor = System.Drawing.Color.Black
        Me.DES_Note.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DES_Note.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Note.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Note.Location = New System.Drawing.Point(3, 15)
        Me.DES_Note.Multiline = True
        Me.DES_Note.Name = "DES_Note"
        Me.DES_Note.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DES_Note.Size = New System.Drawing.Size(602, 264)
        Me.DES_Note.TabIndex = 1132
        '
        'BTN_DES_SaveNotes
        '
        Me.BTN_DES_SaveNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_DES_SaveNotes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DES_SaveNotes.ForeColor = System.Drawing.Color.Black
        Me.BTN_DES_SaveNotes.Location = New System.Drawing.Point(7, 286)
        Me.BTN_DES_SaveNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_DES_SaveNotes.Name = "BTN_DES_SaveNotes"
        Me.BTN_DES_SaveNotes.Size = New System.Drawing.Size(598, 19)
        Me.BTN_DES_SaveNotes.TabIndex = 1185
        Me.BTN_DES_SaveNotes.Text = "SAVE CHANGES"
        Me.BTN_DES_SaveNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_DES_SaveNotes.Visible = False
        '
        'BTN_DES_Shipyard
        '
        Me.BTN_DES_Shipyard.BackColor = System.Drawing.Color.Black
        Me.BTN_DES_Shipyard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_DES_Shipyard.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DES_Shipyard.ForeColor = System.Drawing.Color.White
        Me.BTN_DES_Shipyard.Location = New System.Drawing.Point(1617, 435)
        Me.BTN_DES_Shipyard.Name = "BTN_DES_Shipyard"
        Me.BTN_DES_Shipyard.Size = New System.Drawing.Size(117, 29)
        Me.BTN_DES_Shipyard.TabIndex = 1140
        Me.BTN_DES_Shipyard.Text = "SHIPYARD"
        Me.BTN_DES_Shipyard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DES_Outfitting
        '
        Me.BTN_DES_Outfitting.BackColor = System.Drawing.Color.Black
        Me.BTN_DES_Outfitting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_DES_Outfitting.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DES_Outfitting.ForeColor = System.Drawing.Color.White
        Me.BTN_DES_Outfitting.Location = New System.Drawing.Point(1494, 435)
        Me.BTN_DES_Outfitting.Name = "BTN_DES_Outfitting"
        Me.BTN_DES_Outfitting.Size = New System.Drawing.Size(117, 29)
        Me.BTN_DES_Outfitting.TabIndex = 1139
        Me.BTN_DES_Outfitting.Text = "OUTFITTING"
        Me.BTN_DES_Outfitting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DES_Notes
        '
        Me.BTN_DES_Notes.BackColor = System.Drawing.Color.Black
        Me.BTN_DES_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_DES_Notes.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DES_Notes.ForeColor = System.Drawing.Color.White
        Me.BTN_DES_Notes.Location = New System.Drawing.Point(1740, 435)
        Me.BTN_DES_Notes.Name = "BTN_DES_Notes"
        Me.BTN_DES_Notes.Size = New System.Drawing.Size(117, 29)
        Me.BTN_DES_Notes.TabIndex = 1138
        Me.BTN_DES_Notes.Text = "NOTES"
        Me.BTN_DES_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DES_Exports
        '
        Me.BTN_DES_Exports.BackColor = System.Drawing.Color.Black
        Me.BTN_DES_Exports.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_DES_Exports.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DES_Exports.ForeColor = System.Drawing.Color.White
        Me.BTN_DES_Exports.Location = New System.Drawing.Point(1248, 435)
        Me.BTN_DES_Exports.Name = "BTN_DES_Exports"
        Me.BTN_DES_Exports.Size = New System.Drawing.Size(117, 29)
        Me.BTN_DES_Exports.TabIndex = 1137
        Me.BTN_DES_Exports.Text = "EXPORTS"
        Me.BTN_DES_Exports.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DES_Imports
        '
        Me.BTN_DES_Imports.BackColor = System.Drawing.Color.Black
        Me.BTN_DES_Imports.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_DES_Imports.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_DES_Imports.ForeColor = System.Drawing.Color.White
        Me.BTN_DES_Imports.Location = New System.Drawing.Point(1371, 435)
        Me.BTN_DES_Imports.Name = "BTN_DES_Imports"
        Me.BTN_DES_Imports.Size = New System.Drawing.Size(117, 29)
        Me.BTN_DES_Imports.TabIndex = 1136
        Me.BTN_DES_Imports.Text = "IMPORTS"
        Me.BTN_DES_Imports.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Next
        '
        Me.BTN_Next.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Next.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Next.ForeColor = System.Drawing.Color.Black
        Me.BTN_Next.Location = New System.Drawing.Point(1639, 794)
        Me.BTN_Next.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Next.Name = "BTN_Next"
        Me.BTN_Next.Size = New System.Drawing.Size(233, 29)
        Me.BTN_Next.TabIndex = 1183
        Me.BTN_Next.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Prev
        '
        Me.BTN_Prev.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Prev.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Prev.ForeColor = System.Drawing.Color.Black
        Me.BTN_Prev.Location = New System.Drawing.Point(0, 794)
        Me.BTN_Prev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Prev.Name = "BTN_Prev"
        Me.BTN_Prev.Size = New System.Drawing.Size(233, 29)
        Me.BTN_Prev.TabIndex = 1182
        Me.BTN_Prev.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(639, 421)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(595, 3)
        Me.Label1.TabIndex = 1186
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_FindMarket
        '
        Me.BTN_FindMarket.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_FindMarket.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BTN_FindMarket.ForeColor = System.Drawing.Color.Black
        Me.BTN_FindMarket.Location = New System.Drawing.Point(639, 395)
        Me.BTN_FindMarket.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_FindMarket.Name = "BTN_FindMarket"
        Me.BTN_FindMarket.Size = New System.Drawing.Size(297, 29)
        Me.BTN_FindMarket.TabIndex = 1185
        Me.BTN_FindMarket.Text = "FIND MARKET"
        Me.BTN_FindMarket.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_SYard
        '
        Me.BTN_SYard.AutoEllipsis = True
        Me.BTN_SYard.BackColor = System.Drawing.Color.Black
        Me.BTN_SYard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SYard.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SYard.ForeColor = System.Drawing.Color.White
        Me.BTN_SYard.Location = New System.Drawing.Point(999, 435)
        Me.BTN_SYard.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SYard.Name = "BTN_SYard"
        Me.BTN_SYard.Size = New System.Drawing.Size(114, 29)
        Me.BTN_SYard.TabIndex = 1188
        Me.BTN_SYard.Text = "SHIPYARD"
        Me.BTN_SYard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Outfit
        '
        Me.BTN_Outfit.AutoEllipsis = True
        Me.BTN_Outfit.BackColor = System.Drawing.Color.Black
        Me.BTN_Outfit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Outfit.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Outfit.ForeColor = System.Drawing.Color.White
        Me.BTN_Outfit.Location = New System.Drawing.Point(879, 435)
        Me.BTN_Outfit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Outfit.Name = "BTN_Outfit"
        Me.BTN_Outfit.Size = New System.Drawing.Size(114, 29)
        Me.BTN_Outfit.TabIndex = 1187
        Me.BTN_Outfit.Text = "OUTFITTING"
        Me.BTN_Outfit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_ToolTip
        '
        Me.Panel_ToolTip.AutomaticDelay = 100
        Me.Panel_ToolTip.AutoPopDelay = 3000
        Me.Panel_ToolTip.BackColor = System.Drawing.Color.Black
        Me.Panel_ToolTip.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_ToolTip.InitialDelay = 100
        Me.Panel_ToolTip.ReshowDelay = 20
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
        Me.BTN_Control.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Control.TabIndex = 1189
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_MarketType
        '
        Me.POS_MarketType.BackColor = System.Drawing.Color.Black
        Me.POS_MarketType.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.POS_MarketType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_MarketType.Location = New System.Drawing.Point(330, 34)
        Me.POS_MarketType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_MarketType.Name = "POS_MarketType"
        Me.POS_MarketType.Size = New System.Drawing.Size(292, 29)
        Me.POS_MarketType.TabIndex = 1196
        Me.POS_MarketType.Text = "PLANETARY PORT"
        Me.POS_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(1248, 60)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(609, 3)
        Me.Label29.TabIndex = 1221
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_MarketType
        '
        Me.DES_MarketType.BackColor = System.Drawing.Color.Black
        Me.DES_MarketType.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.DES_MarketType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_MarketType.Location = New System.Drawing.Point(1565, 34)
        Me.DES_MarketType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_MarketType.Name = "DES_MarketType"
        Me.DES_MarketType.Size = New System.Drawing.Size(292, 29)
        Me.DES_MarketType.TabIndex = 1238
        Me.DES_MarketType.Text = "STATION TYPE"
        Me.DES_MarketType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DES_Market
        '
        Me.DES_Market.AutoEllipsis = True
        Me.DES_Market.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Market.Font = New System.Drawing.Font("Sintony", 14.0!, System.Drawing.FontStyle.Bold)
        Me.DES_Market.ForeColor = System.Drawing.Color.Black
        Me.DES_Market.Location = New System.Drawing.Point(1248, 34)
        Me.DES_Market.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Market.Name = "DES_Market"
        Me.DES_Market.Size = New System.Drawing.Size(309, 29)
        Me.DES_Market.TabIndex = 1220
        Me.DES_Market.Text = "SPACE STATION"
        Me.DES_Market.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Rares
        '
        Me.BTN_Rares.AutoEllipsis = True
        Me.BTN_Rares.BackColor = System.Drawing.Color.Black
        Me.BTN_Rares.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Rares.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Rares.ForeColor = System.Drawing.Color.White
        Me.BTN_Rares.Location = New System.Drawing.Point(1119, 435)
        Me.BTN_Rares.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Rares.Name = "BTN_Rares"
        Me.BTN_Rares.Size = New System.Drawing.Size(114, 29)
        Me.BTN_Rares.TabIndex = 1318
        Me.BTN_Rares.Text = "RARES"
        Me.BTN_Rares.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(271, 298)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(4, 40)
        Me.Label47.TabIndex = 2207
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_Pad
        '
        Me.POS_Value_Pad.AutoEllipsis = True
        Me.POS_Value_Pad.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_Pad.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_Pad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_Pad.Location = New System.Drawing.Point(275, 317)
        Me.POS_Value_Pad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_Pad.Name = "POS_Value_Pad"
        Me.POS_Value_Pad.Size = New System.Drawing.Size(100, 20)
        Me.POS_Value_Pad.TabIndex = 2205
        Me.POS_Value_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_Pad
        '
        Me.POS_TXT_Pad.AutoEllipsis = True
        Me.POS_TXT_Pad.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_Pad.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_Pad.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_Pad.Location = New System.Drawing.Point(275, 298)
        Me.POS_TXT_Pad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_Pad.Name = "POS_TXT_Pad"
        Me.POS_TXT_Pad.Size = New System.Drawing.Size(100, 18)
        Me.POS_TXT_Pad.TabIndex = 2204
        Me.POS_TXT_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(273, 337)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(102, 1)
        Me.Label50.TabIndex = 2206
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(58, 344)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(4, 40)
        Me.Label46.TabIndex = 2196
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(426, 298)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(4, 40)
        Me.Label42.TabIndex = 2194
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_LastUpdate
        '
        Me.POS_Value_LastUpdate.AutoEllipsis = True
        Me.POS_Value_LastUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_LastUpdate.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_LastUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_LastUpdate.Location = New System.Drawing.Point(430, 317)
        Me.POS_Value_LastUpdate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_LastUpdate.Name = "POS_Value_LastUpdate"
        Me.POS_Value_LastUpdate.Size = New System.Drawing.Size(192, 20)
        Me.POS_Value_LastUpdate.TabIndex = 2192
        Me.POS_Value_LastUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_LastUpdate
        '
        Me.POS_TXT_LastUpdate.AutoEllipsis = True
        Me.POS_TXT_LastUpdate.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_LastUpdate.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_LastUpdate.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_LastUpdate.Location = New System.Drawing.Point(430, 298)
        Me.POS_TXT_LastUpdate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_LastUpdate.Name = "POS_TXT_LastUpdate"
        Me.POS_TXT_LastUpdate.Size = New System.Drawing.Size(192, 18)
        Me.POS_TXT_LastUpdate.TabIndex = 2191
        Me.POS_TXT_LastUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(428, 337)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(193, 1)
        Me.Label45.TabIndex = 2193
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(58, 298)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(4, 40)
        Me.Label16.TabIndex = 2184
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_Distance
        '
        Me.POS_Value_Distance.AutoEllipsis = True
        Me.POS_Value_Distance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_Distance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_Distance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_Distance.Location = New System.Drawing.Point(62, 317)
        Me.POS_Value_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_Distance.Name = "POS_Value_Distance"
        Me.POS_Value_Distance.Size = New System.Drawing.Size(157, 20)
        Me.POS_Value_Distance.TabIndex = 2182
        Me.POS_Value_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_Distance
        '
        Me.POS_TXT_Distance.AutoEllipsis = True
        Me.POS_TXT_Distance.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_Distance.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_Distance.Location = New System.Drawing.Point(62, 298)
        Me.POS_TXT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_Distance.Name = "POS_TXT_Distance"
        Me.POS_TXT_Distance.Size = New System.Drawing.Size(157, 18)
        Me.POS_TXT_Distance.TabIndex = 2181
        Me.POS_TXT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(60, 337)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(158, 1)
        Me.Label41.TabIndex = 2183
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(58, 160)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(4, 40)
        Me.Label8.TabIndex = 2179
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_Allegiance
        '
        Me.POS_Value_Allegiance.AutoEllipsis = True
        Me.POS_Value_Allegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_Allegiance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_Allegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_Allegiance.Location = New System.Drawing.Point(62, 179)
        Me.POS_Value_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_Allegiance.Name = "POS_Value_Allegiance"
        Me.POS_Value_Allegiance.Size = New System.Drawing.Size(343, 20)
        Me.POS_Value_Allegiance.TabIndex = 2177
        Me.POS_Value_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_Allegiance
        '
        Me.POS_TXT_Allegiance.AutoEllipsis = True
        Me.POS_TXT_Allegiance.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_Allegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_Allegiance.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_Allegiance.Location = New System.Drawing.Point(62, 160)
        Me.POS_TXT_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_Allegiance.Name = "POS_TXT_Allegiance"
        Me.POS_TXT_Allegiance.Size = New System.Drawing.Size(343, 18)
        Me.POS_TXT_Allegiance.TabIndex = 2176
        Me.POS_TXT_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(60, 199)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(345, 1)
        Me.Label11.TabIndex = 2178
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(457, 206)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(4, 40)
        Me.Label31.TabIndex = 2174
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_State
        '
        Me.POS_Value_State.AutoEllipsis = True
        Me.POS_Value_State.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_State.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_State.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_State.Location = New System.Drawing.Point(461, 225)
        Me.POS_Value_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_State.Name = "POS_Value_State"
        Me.POS_Value_State.Size = New System.Drawing.Size(161, 20)
        Me.POS_Value_State.TabIndex = 2172
        Me.POS_Value_State.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_State
        '
        Me.POS_TXT_State.AutoEllipsis = True
        Me.POS_TXT_State.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_State.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_State.Location = New System.Drawing.Point(461, 206)
        Me.POS_TXT_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_State.Name = "POS_TXT_State"
        Me.POS_TXT_State.Size = New System.Drawing.Size(161, 18)
        Me.POS_TXT_State.TabIndex = 2171
        Me.POS_TXT_State.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(459, 245)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(163, 1)
        Me.Label35.TabIndex = 2173
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(58, 206)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(4, 40)
        Me.Label36.TabIndex = 2169
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_Faction
        '
        Me.POS_Value_Faction.AutoEllipsis = True
        Me.POS_Value_Faction.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_Faction.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_Faction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_Faction.Location = New System.Drawing.Point(62, 225)
        Me.POS_Value_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_Faction.Name = "POS_Value_Faction"
        Me.POS_Value_Faction.Size = New System.Drawing.Size(343, 20)
        Me.POS_Value_Faction.TabIndex = 2167
        Me.POS_Value_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_Faction
        '
        Me.POS_TXT_Faction.AutoEllipsis = True
        Me.POS_TXT_Faction.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_Faction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_Faction.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_Faction.Location = New System.Drawing.Point(62, 206)
        Me.POS_TXT_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_Faction.Name = "POS_TXT_Faction"
        Me.POS_TXT_Faction.Size = New System.Drawing.Size(343, 18)
        Me.POS_TXT_Faction.TabIndex = 2166
        Me.POS_TXT_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(60, 245)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(345, 1)
        Me.Label39.TabIndex = 2168
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(457, 252)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(4, 40)
        Me.Label5.TabIndex = 2164
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_Security
        '
        Me.POS_Value_Security.AutoEllipsis = True
        Me.POS_Value_Security.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_Security.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_Security.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_Security.Location = New System.Drawing.Point(461, 271)
        Me.POS_Value_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_Security.Name = "POS_Value_Security"
        Me.POS_Value_Security.Size = New System.Drawing.Size(161, 20)
        Me.POS_Value_Security.TabIndex = 2162
        Me.POS_Value_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_Security
        '
        Me.POS_TXT_Security.AutoEllipsis = True
        Me.POS_TXT_Security.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_Security.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_Security.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_Security.Location = New System.Drawing.Point(461, 252)
        Me.POS_TXT_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_Security.Name = "POS_TXT_Security"
        Me.POS_TXT_Security.Size = New System.Drawing.Size(161, 18)
        Me.POS_TXT_Security.TabIndex = 2161
        Me.POS_TXT_Security.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(459, 291)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(163, 1)
        Me.Label25.TabIndex = 2163
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(58, 252)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(4, 40)
        Me.Label26.TabIndex = 2159
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_Government
        '
        Me.POS_Value_Government.AutoEllipsis = True
        Me.POS_Value_Government.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_Government.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_Government.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_Government.Location = New System.Drawing.Point(62, 271)
        Me.POS_Value_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_Government.Name = "POS_Value_Government"
        Me.POS_Value_Government.Size = New System.Drawing.Size(343, 20)
        Me.POS_Value_Government.TabIndex = 2157
        Me.POS_Value_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_Government
        '
        Me.POS_TXT_Government.AutoEllipsis = True
        Me.POS_TXT_Government.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_Government.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_Government.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_Government.Location = New System.Drawing.Point(62, 252)
        Me.POS_TXT_Government.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_Government.Name = "POS_TXT_Government"
        Me.POS_TXT_Government.Size = New System.Drawing.Size(343, 18)
        Me.POS_TXT_Government.TabIndex = 2156
        Me.POS_TXT_Government.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(60, 291)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(345, 1)
        Me.Label30.TabIndex = 2158
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(257, 114)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(4, 40)
        Me.Label21.TabIndex = 2154
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_SEconomy
        '
        Me.POS_Value_SEconomy.AutoEllipsis = True
        Me.POS_Value_SEconomy.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_SEconomy.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_SEconomy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_SEconomy.Location = New System.Drawing.Point(261, 133)
        Me.POS_Value_SEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_SEconomy.Name = "POS_Value_SEconomy"
        Me.POS_Value_SEconomy.Size = New System.Drawing.Size(144, 20)
        Me.POS_Value_SEconomy.TabIndex = 2152
        Me.POS_Value_SEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_SEconomy
        '
        Me.POS_TXT_SEconomy.AutoEllipsis = True
        Me.POS_TXT_SEconomy.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_SEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_SEconomy.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_SEconomy.Location = New System.Drawing.Point(261, 114)
        Me.POS_TXT_SEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_SEconomy.Name = "POS_TXT_SEconomy"
        Me.POS_TXT_SEconomy.Size = New System.Drawing.Size(144, 18)
        Me.POS_TXT_SEconomy.TabIndex = 2151
        Me.POS_TXT_SEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(259, 153)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(146, 1)
        Me.Label24.TabIndex = 2153
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(58, 114)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(4, 40)
        Me.Label3.TabIndex = 2149
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_PEconomy
        '
        Me.POS_Value_PEconomy.AutoEllipsis = True
        Me.POS_Value_PEconomy.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_PEconomy.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_PEconomy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_PEconomy.Location = New System.Drawing.Point(62, 133)
        Me.POS_Value_PEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_PEconomy.Name = "POS_Value_PEconomy"
        Me.POS_Value_PEconomy.Size = New System.Drawing.Size(144, 20)
        Me.POS_Value_PEconomy.TabIndex = 2147
        Me.POS_Value_PEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_PEconomy
        '
        Me.POS_TXT_PEconomy.AutoEllipsis = True
        Me.POS_TXT_PEconomy.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_PEconomy.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_PEconomy.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_PEconomy.Location = New System.Drawing.Point(62, 114)
        Me.POS_TXT_PEconomy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_PEconomy.Name = "POS_TXT_PEconomy"
        Me.POS_TXT_PEconomy.Size = New System.Drawing.Size(144, 18)
        Me.POS_TXT_PEconomy.TabIndex = 2146
        Me.POS_TXT_PEconomy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(60, 153)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(146, 1)
        Me.Label20.TabIndex = 2148
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label91.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label91.Location = New System.Drawing.Point(58, 68)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(4, 40)
        Me.Label91.TabIndex = 2145
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'POS_Value_StarSystem
        '
        Me.POS_Value_StarSystem.AutoEllipsis = True
        Me.POS_Value_StarSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.POS_Value_StarSystem.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_Value_StarSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.POS_Value_StarSystem.Location = New System.Drawing.Point(62, 87)
        Me.POS_Value_StarSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_Value_StarSystem.Name = "POS_Value_StarSystem"
        Me.POS_Value_StarSystem.Size = New System.Drawing.Size(343, 20)
        Me.POS_Value_StarSystem.TabIndex = 2143
        Me.POS_Value_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'POS_TXT_StarSystem
        '
        Me.POS_TXT_StarSystem.AutoEllipsis = True
        Me.POS_TXT_StarSystem.BackColor = System.Drawing.Color.Black
        Me.POS_TXT_StarSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.POS_TXT_StarSystem.ForeColor = System.Drawing.Color.White
        Me.POS_TXT_StarSystem.Location = New System.Drawing.Point(62, 68)
        Me.POS_TXT_StarSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.POS_TXT_StarSystem.Name = "POS_TXT_StarSystem"
        Me.POS_TXT_StarSystem.Size = New System.Drawing.Size(343, 18)
        Me.POS_TXT_StarSystem.TabIndex = 2142
        Me.POS_TXT_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label104.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label104.Location = New System.Drawing.Point(60, 107)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(345, 1)
        Me.Label104.TabIndex = 2144
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(1506, 298)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(4, 40)
        Me.Label6.TabIndex = 2207
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DES_Value_Pad
        '
        Me.DES_Value_Pad.AutoEllipsis = True
        Me.DES_Value_Pad.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.DES_Value_Pad.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_Value_Pad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DES_Value_Pad.Location = New System.Drawing.Point(1510, 317)
        Me.DES_Value_Pad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_Value_Pad.Name = "DES_Value_Pad"
        Me.DES_Value_Pad.Size = New System.Drawing.Size(100, 20)
        Me.DES_Value_Pad.TabIndex = 2205
        Me.DES_Value_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DES_TXT_Pad
        '
        Me.DES_TXT_Pad.BackColor = System.Drawing.Color.Black
        Me.DES_TXT_Pad.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DES_TXT_Pad.ForeColor = System.Drawing.Color.White
        Me.DES_TXT_Pad.Location = New System.Drawing.Point(1510, 298)
        Me.DES_TXT_Pad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DES_TXT_Pad.Name = "DES_TXT_Pad"
        Me.DES_TXT_Pad.Size = New System.Drawing.Size(100, 18)
        Me.DES_TXT_Pad.TabIndex = 2204
        Me.DES_TXT_Pad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    End Sub


End Class
