Partial Class Panel_Navigation
    Inherits Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Me.SL_Name5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name4.AutoEllipsis = True
        Me.SL_Name4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name4.Location = New System.Drawing.Point(7, 125)
        Me.SL_Name4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name4.Name = "SL_Name4"
        Me.SL_Name4.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name4.TabIndex = 58
        Me.SL_Name4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name3
        '
        Me.SL_Name3.AutoEllipsis = True
        Me.SL_Name3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name3.Location = New System.Drawing.Point(7, 99)
        Me.SL_Name3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name3.Name = "SL_Name3"
        Me.SL_Name3.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name3.TabIndex = 56
        Me.SL_Name3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name2
        '
        Me.SL_Name2.AutoEllipsis = True
        Me.SL_Name2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name2.Location = New System.Drawing.Point(7, 73)
        Me.SL_Name2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name2.Name = "SL_Name2"
        Me.SL_Name2.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name2.TabIndex = 54
        Me.SL_Name2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name1
        '
        Me.SL_Name1.AutoEllipsis = True
        Me.SL_Name1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name1.Location = New System.Drawing.Point(7, 47)
        Me.SL_Name1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name1.Name = "SL_Name1"
        Me.SL_Name1.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name1.TabIndex = 54
        Me.SL_Name1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back11
        '
        Me.SL_Back11.AutoEllipsis = True
        Me.SL_Back11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back11.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back11.Location = New System.Drawing.Point(7, 307)
        Me.SL_Back11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back11.Name = "SL_Back11"
        Me.SL_Back11.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back11.TabIndex = 2276
        Me.SL_Back11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back10
        '
        Me.SL_Back10.AutoEllipsis = True
        Me.SL_Back10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back10.Location = New System.Drawing.Point(7, 281)
        Me.SL_Back10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back10.Name = "SL_Back10"
        Me.SL_Back10.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back10.TabIndex = 2275
        Me.SL_Back10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back9
        '
        Me.SL_Back9.AutoEllipsis = True
        Me.SL_Back9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back9.Location = New System.Drawing.Point(7, 255)
        Me.SL_Back9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back9.Name = "SL_Back9"
        Me.SL_Back9.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back9.TabIndex = 2274
        Me.SL_Back9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back8
        '
        Me.SL_Back8.AutoEllipsis = True
        Me.SL_Back8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back8.Location = New System.Drawing.Point(7, 229)
        Me.SL_Back8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back8.Name = "SL_Back8"
        Me.SL_Back8.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back8.TabIndex = 2273
        Me.SL_Back8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back7
        '
        Me.SL_Back7.AutoEllipsis = True
        Me.SL_Back7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back7.Location = New System.Drawing.Point(7, 203)
        Me.SL_Back7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back7.Name = "SL_Back7"
        Me.SL_Back7.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back7.TabIndex = 2272
        Me.SL_Back7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back6
        '
        Me.SL_Back6.AutoEllipsis = True
        Me.SL_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back6.Location = New System.Drawing.Point(7, 177)
        Me.SL_Back6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back6.Name = "SL_Back6"
        Me.SL_Back6.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back6.TabIndex = 2271
        Me.SL_Back6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back5
        '
        Me.SL_Back5.AutoEllipsis = True
        Me.SL_Back5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back5.Location = New System.Drawing.Point(7, 151)
        Me.SL_Back5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back5.Name = "SL_Back5"
        Me.SL_Back5.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back5.TabIndex = 2270
        Me.SL_Back5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back4
        '
        Me.SL_Back4.AutoEllipsis = True
        Me.SL_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back4.Location = New System.Drawing.Point(7, 125)
        Me.SL_Back4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back4.Name = "SL_Back4"
        Me.SL_Back4.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back4.TabIndex = 2269
        Me.SL_Back4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back3
        '
        Me.SL_Back3.AutoEllipsis = True
        Me.SL_Back3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back3.Location = New System.Drawing.Point(7, 99)
        Me.SL_Back3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back3.Name = "SL_Back3"
        Me.SL_Back3.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back3.TabIndex = 2268
        Me.SL_Back3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back2
        '
        Me.SL_Back2.AutoEllipsis = True
        Me.SL_Back2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back2.Location = New System.Drawing.Point(7, 73)
        Me.SL_Back2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back2.Name = "SL_Back2"
        Me.SL_Back2.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back2.TabIndex = 2266
        Me.SL_Back2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Back1
        '
        Me.SL_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Back1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Back1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Back1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Back1.Location = New System.Drawing.Point(7, 47)
        Me.SL_Back1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Back1.Name = "SL_Back1"
        Me.SL_Back1.Size = New System.Drawing.Size(1146, 20)
        Me.SL_Back1.TabIndex = 2267
        Me.SL_Back1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Highlight
        '
        Me.SL_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Highlight.ForeColor = System.Drawing.Color.Black
        Me.SL_Highlight.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Highlight.Location = New System.Drawing.Point(4, 44)
        Me.SL_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Highlight.Name = "SL_Highlight"
        Me.SL_Highlight.Size = New System.Drawing.Size(1152, 26)
        Me.SL_Highlight.TabIndex = 1218
        Me.SL_Highlight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_SLD_Notes
        '
        Me.FRM_SLD_Notes.BackColor = System.Drawing.Color.Black
        Me.FRM_SLD_Notes.Controls.Add(Me.SLD_TXT_Notes)
        Me.FRM_SLD_Notes.Controls.Add(Me.SLD_LocNotes)
        Me.FRM_SLD_Notes.Controls.Add(Me.SLD_BTN_SaveNote)
        Me.FRM_SLD_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_SLD_Notes.Location = New System.Drawing.Point(593, 541)
        Me.FRM_SLD_Notes.Name = "FRM_SLD_Notes"
        Me.FRM_SLD_Notes.Size = New System.Drawing.Size(607, 322)
        Me.FRM_SLD_Notes.TabIndex = 1228
        Me.FRM_SLD_Notes.TabStop = False
        '
        'SLD_TXT_Notes
        '
        Me.SLD_TXT_Notes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_TXT_Notes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_TXT_Notes.ForeColor = System.Drawing.Color.Black
        Me.SLD_TXT_Notes.Location = New System.Drawing.Point(6, 17)
        Me.SLD_TXT_Notes.Name = "SLD_TXT_Notes"
        Me.SLD_TXT_Notes.Size = New System.Drawing.Size(595, 20)
        Me.SLD_TXT_Notes.TabIndex = 219
        Me.SLD_TXT_Notes.Text = "LOCATION NOTES"
        Me.SLD_TXT_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SLD_LocNotes
        '
        Me.SLD_LocNotes.BackColor = System.Drawing.Color.Black
        Me.SLD_LocNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SLD_LocNotes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_LocNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_LocNotes.Location = New System.Drawing.Point(6, 39)
        Me.SLD_LocNotes.Multiline = True
        Me.SLD_LocNotes.Name = "SLD_LocNotes"
        Me.SLD_LocNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SLD_LocNotes.Size = New System.Drawing.Size(595, 254)
        Me.SLD_LocNotes.TabIndex = 29
        Me.SLD_LocNotes.TabStop = False
        '
        'SLD_BTN_SaveNote
        '
        Me.SLD_BTN_SaveNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SLD_BTN_SaveNote.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SLD_BTN_SaveNote.ForeColor = System.Drawing.Color.Black
        Me.SLD_BTN_SaveNote.Location = New System.Drawing.Point(6, 295)
        Me.SLD_BTN_SaveNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SLD_BTN_SaveNote.Name = "SLD_BTN_SaveNote"
        Me.SLD_BTN_SaveNote.Size = New System.Drawing.Size(595, 20)
        Me.SLD_BTN_SaveNote.TabIndex = 158
        Me.SLD_BTN_SaveNote.Text = "SAVE CHANGES"
        Me.SLD_BTN_SaveNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_Logbook
        '
        Me.FRM_Logbook.BackColor = System.Drawing.Color.Black
        Me.FRM_Logbook.Controls.Add(Me.FL_FTR_Notes)
        Me.FRM_Logbook.Controls.Add(Me.FL_FTR_Location)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note10)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance10)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time10)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location10)
        Me.FRM_Logbook.Controls.Add(Me.FL_System10)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note9)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note8)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note7)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note6)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note5)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note4)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note3)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note2)
        Me.FRM_Logbook.Controls.Add(Me.FL_Note1)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance9)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance8)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance7)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance6)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance5)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance4)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance3)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance2)
        Me.FRM_Logbook.Controls.Add(Me.FL_Distance1)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time9)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time8)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time7)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time6)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time5)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time4)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time3)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time2)
        Me.FRM_Logbook.Controls.Add(Me.FL_Time1)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location9)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location8)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location7)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location6)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location5)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location4)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location3)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location2)
        Me.FRM_Logbook.Controls.Add(Me.FL_Location1)
        Me.FRM_Logbook.Controls.Add(Me.FL_System9)
        Me.FRM_Logbook.Controls.Add(Me.FL_System8)
        Me.FRM_Logbook.Controls.Add(Me.FL_System7)
        Me.FRM_Logbook.Controls.Add(Me.FL_System6)
        Me.FRM_Logbook.Controls.Add(Me.FL_System5)
        Me.FRM_Logbook.Controls.Add(Me.FL_System4)
        Me.FRM_Logbook.Controls.Add(Me.FL_System3)
        Me.FRM_Logbook.Controls.Add(Me.FL_System2)
        Me.FRM_Logbook.Controls.Add(Me.FL_System1)
        Me.FRM_Logbook.Controls.Add(Me.FL_FTR_Reset_WD0)
        Me.FRM_Logbook.Controls.Add(Me.FL_FTR_System)
        Me.FRM_Logbook.Controls.Add(Me.FL_FTR_Time)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date10)
        Me.FRM_Logbook.Controls.Add(Me.FL_FTR_Date)
        Me.FRM_Logbook.Controls.Add(Me.FL_Scrollbar)
        Me.FRM_Logbook.Controls.Add(Me.FL_FTR_Distance)
        Me.FRM_Logbook.Controls.Add(Me.FL_TXT_Note)
        Me.FRM_Logbook.Controls.Add(Me.FL_TXT_Distance)
        Me.FRM_Logbook.Controls.Add(Me.FL_TXT_Date)
        Me.FRM_Logbook.Controls.Add(Me.FL_TXT_Location)
        Me.FRM_Logbook.Controls.Add(Me.FL_TXT_Time)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date9)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date8)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date7)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date6)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date5)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date4)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date3)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date2)
        Me.FRM_Logbook.Controls.Add(Me.FL_Date1)
        Me.FRM_Logbook.Controls.Add(Me.FL_TXT_System)
        Me.FRM_Logbook.Controls.Add(Me.FL_Row_Highlight)
        Me.FRM_Logbook.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Logbook.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Logbook.Location = New System.Drawing.Point(13, 155)
        Me.FRM_Logbook.Name = "FRM_Logbook"
        Me.FRM_Logbook.Size = New System.Drawing.Size(1186, 338)
        Me.FRM_Logbook.TabIndex = 1229
        Me.FRM_Logbook.TabStop = False
        '
        'FL_FTR_Notes
        '
        Me.FL_FTR_Notes.BackColor = System.Drawing.Color.Black
        Me.FL_FTR_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FL_FTR_Notes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FL_FTR_Notes.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_FTR_Notes.ForeColor = System.Drawing.Color.White
        Me.FL_FTR_Notes.Location = New System.Drawing.Point(1042, 16)
        Me.FL_FTR_Notes.Multiline = True
        Me.FL_FTR_Notes.Name = "FL_FTR_Notes"
        Me.FL_FTR_Notes.Size = New System.Drawing.Size(107, 22)
        Me.FL_FTR_Notes.TabIndex = 1223
        Me.FL_FTR_Notes.TabStop = False
        Me.FL_FTR_Notes.Text = "ALL"
        Me.FL_FTR_Notes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FL_FTR_Location
        '
        Me.FL_FTR_Location.BackColor = System.Drawing.Color.Black
        Me.FL_FTR_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FL_FTR_Location.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.FL_FTR_Location.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_FTR_Location.ForeColor = System.Drawing.Color.White
        Me.FL_FTR_Location.Location = New System.Drawing.Point(587, 16)
        Me.FL_FTR_Location.Multiline = True
        Me.FL_FTR_Location.Name = "FL_FTR_Location"
        Me.FL_FTR_Location.Size = New System.Drawing.Size(340, 22)
        Me.FL_FTR_Location.TabIndex = 1219
        Me.FL_FTR_Location.TabStop = False
        Me.FL_FTR_Location.Text = "LOCATION NAME"
        Me.FL_FTR_Location.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FL_Note10
        '
        Me.FL_Note10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note10.Location = New System.Drawing.Point(1042, 306)
        Me.FL_Note10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note10.Name = "FL_Note10"
        Me.FL_Note10.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note10.TabIndex = 168
        Me.FL_Note10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Distance10
        '
        Me.FL_Distance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance10.Location = New System.Drawing.Point(934, 306)
        Me.FL_Distance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance10.Name = "FL_Distance10"
        Me.FL_Distance10.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance10.TabIndex = 167
        Me.FL_Distance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Time10
        '
        Me.FL_Time10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time10.Location = New System.Drawing.Point(115, 306)
        Me.FL_Time10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time10.Name = "FL_Time10"
        Me.FL_Time10.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time10.TabIndex = 165
        Me.FL_Time10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Location10
        '
        Me.FL_Location10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location10.Location = New System.Drawing.Point(587, 306)
        Me.FL_Location10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location10.Name = "FL_Location10"
        Me.FL_Location10.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location10.TabIndex = 163
        Me.FL_Location10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System10
        '
        Me.FL_System10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System10.Location = New System.Drawing.Point(223, 306)
        Me.FL_System10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System10.Name = "FL_System10"
        Me.FL_System10.Size = New System.Drawing.Size(357, 20)
        Me.FL_System10.TabIndex = 162
        Me.FL_System10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Note9
        '
        Me.FL_Note9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note9.Location = New System.Drawing.Point(1042, 280)
        Me.FL_Note9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note9.Name = "FL_Note9"
        Me.FL_Note9.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note9.TabIndex = 138
        Me.FL_Note9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Note8
        '
        Me.FL_Note8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note8.Location = New System.Drawing.Point(1042, 254)
        Me.FL_Note8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note8.Name = "FL_Note8"
        Me.FL_Note8.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note8.TabIndex = 137
        Me.FL_Note8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Note7
        '
        Me.FL_Note7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note7.Location = New System.Drawing.Point(1042, 228)
        Me.FL_Note7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note7.Name = "FL_Note7"
        Me.FL_Note7.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note7.TabIndex = 136
        Me.FL_Note7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Note6
        '
        Me.FL_Note6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note6.Location = New System.Drawing.Point(1042, 202)
        Me.FL_Note6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note6.Name = "FL_Note6"
        Me.FL_Note6.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note6.TabIndex = 135
        Me.FL_Note6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Note5
        '
        Me.FL_Note5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note5.Location = New System.Drawing.Point(1042, 176)
        Me.FL_Note5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note5.Name = "FL_Note5"
        Me.FL_Note5.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note5.TabIndex = 134
        Me.FL_Note5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Note4
        '
        Me.FL_Note4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note4.Location = New System.Drawing.Point(1042, 150)
        Me.FL_Note4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note4.Name = "FL_Note4"
        Me.FL_Note4.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note4.TabIndex = 133
        Me.FL_Note4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Note3
        '
        Me.FL_Note3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note3.Location = New System.Drawing.Point(1042, 124)
        Me.FL_Note3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note3.Name = "FL_Note3"
        Me.FL_Note3.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note3.TabIndex = 132
        Me.FL_Note3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Note2
        '
        Me.FL_Note2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note2.Location = New System.Drawing.Point(1042, 98)
        Me.FL_Note2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note2.Name = "FL_Note2"
        Me.FL_Note2.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note2.TabIndex = 130
        Me.FL_Note2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Note1
        '
        Me.FL_Note1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Note1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Note1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Note1.Location = New System.Drawing.Point(1042, 72)
        Me.FL_Note1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Note1.Name = "FL_Note1"
        Me.FL_Note1.Size = New System.Drawing.Size(107, 20)
        Me.FL_Note1.TabIndex = 131
        Me.FL_Note1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Distance9
        '
        Me.FL_Distance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance9.Location = New System.Drawing.Point(934, 280)
        Me.FL_Distance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance9.Name = "FL_Distance9"
        Me.FL_Distance9.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance9.TabIndex = 128
        Me.FL_Distance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Distance8
        '
        Me.FL_Distance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance8.Location = New System.Drawing.Point(934, 254)
        Me.FL_Distance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance8.Name = "FL_Distance8"
        Me.FL_Distance8.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance8.TabIndex = 127
        Me.FL_Distance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Distance7
        '
        Me.FL_Distance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance7.Location = New System.Drawing.Point(934, 228)
        Me.FL_Distance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance7.Name = "FL_Distance7"
        Me.FL_Distance7.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance7.TabIndex = 126
        Me.FL_Distance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Distance6
        '
        Me.FL_Distance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance6.Location = New System.Drawing.Point(934, 202)
        Me.FL_Distance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance6.Name = "FL_Distance6"
        Me.FL_Distance6.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance6.TabIndex = 125
        Me.FL_Distance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Distance5
        '
        Me.FL_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance5.Location = New System.Drawing.Point(934, 176)
        Me.FL_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance5.Name = "FL_Distance5"
        Me.FL_Distance5.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance5.TabIndex = 124
        Me.FL_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Distance4
        '
        Me.FL_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance4.Location = New System.Drawing.Point(934, 150)
        Me.FL_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance4.Name = "FL_Distance4"
        Me.FL_Distance4.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance4.TabIndex = 123
        Me.FL_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Distance3
        '
        Me.FL_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance3.Location = New System.Drawing.Point(934, 124)
        Me.FL_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance3.Name = "FL_Distance3"
        Me.FL_Distance3.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance3.TabIndex = 122
        Me.FL_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Distance2
        '
        Me.FL_Distance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance2.Location = New System.Drawing.Point(934, 98)
        Me.FL_Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance2.Name = "FL_Distance2"
        Me.FL_Distance2.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance2.TabIndex = 120
        Me.FL_Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Distance1
        '
        Me.FL_Distance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Distance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Distance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Distance1.Location = New System.Drawing.Point(934, 72)
        Me.FL_Distance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Distance1.Name = "FL_Distance1"
        Me.FL_Distance1.Size = New System.Drawing.Size(100, 20)
        Me.FL_Distance1.TabIndex = 121
        Me.FL_Distance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FL_Time9
        '
        Me.FL_Time9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time9.Location = New System.Drawing.Point(115, 280)
        Me.FL_Time9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time9.Name = "FL_Time9"
        Me.FL_Time9.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time9.TabIndex = 108
        Me.FL_Time9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Time8
        '
        Me.FL_Time8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time8.Location = New System.Drawing.Point(115, 254)
        Me.FL_Time8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time8.Name = "FL_Time8"
        Me.FL_Time8.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time8.TabIndex = 107
        Me.FL_Time8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Time7
        '
        Me.FL_Time7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time7.Location = New System.Drawing.Point(115, 228)
        Me.FL_Time7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time7.Name = "FL_Time7"
        Me.FL_Time7.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time7.TabIndex = 106
        Me.FL_Time7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Time6
        '
        Me.FL_Time6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time6.Location = New System.Drawing.Point(115, 202)
        Me.FL_Time6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time6.Name = "FL_Time6"
        Me.FL_Time6.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time6.TabIndex = 105
        Me.FL_Time6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Time5
        '
        Me.FL_Time5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time5.Location = New System.Drawing.Point(115, 176)
        Me.FL_Time5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time5.Name = "FL_Time5"
        Me.FL_Time5.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time5.TabIndex = 104
        Me.FL_Time5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Time4
        '
        Me.FL_Time4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time4.Location = New System.Drawing.Point(115, 150)
        Me.FL_Time4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time4.Name = "FL_Time4"
        Me.FL_Time4.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time4.TabIndex = 103
        Me.FL_Time4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Time3
        '
        Me.FL_Time3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time3.Location = New System.Drawing.Point(115, 124)
        Me.FL_Time3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time3.Name = "FL_Time3"
        Me.FL_Time3.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time3.TabIndex = 102
        Me.FL_Time3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Time2
        '
        Me.FL_Time2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time2.Location = New System.Drawing.Point(115, 98)
        Me.FL_Time2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time2.Name = "FL_Time2"
        Me.FL_Time2.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time2.TabIndex = 100
        Me.FL_Time2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Time1
        '
        Me.FL_Time1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Time1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Time1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Time1.Location = New System.Drawing.Point(115, 72)
        Me.FL_Time1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Time1.Name = "FL_Time1"
        Me.FL_Time1.Size = New System.Drawing.Size(100, 20)
        Me.FL_Time1.TabIndex = 101
        Me.FL_Time1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FL_Location9
        '
        Me.FL_Location9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location9.Location = New System.Drawing.Point(587, 280)
        Me.FL_Location9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location9.Name = "FL_Location9"
        Me.FL_Location9.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location9.TabIndex = 88
        Me.FL_Location9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Location8
        '
        Me.FL_Location8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location8.Location = New System.Drawing.Point(587, 254)
        Me.FL_Location8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location8.Name = "FL_Location8"
        Me.FL_Location8.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location8.TabIndex = 87
        Me.FL_Location8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Location7
        '
        Me.FL_Location7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location7.Location = New System.Drawing.Point(587, 228)
        Me.FL_Location7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location7.Name = "FL_Location7"
        Me.FL_Location7.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location7.TabIndex = 86
        Me.FL_Location7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Location6
        '
        Me.FL_Location6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location6.Location = New System.Drawing.Point(587, 202)
        Me.FL_Location6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location6.Name = "FL_Location6"
        Me.FL_Location6.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location6.TabIndex = 85
        Me.FL_Location6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Location5
        '
        Me.FL_Location5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location5.Location = New System.Drawing.Point(587, 176)
        Me.FL_Location5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location5.Name = "FL_Location5"
        Me.FL_Location5.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location5.TabIndex = 84
        Me.FL_Location5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Location4
        '
        Me.FL_Location4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location4.Location = New System.Drawing.Point(587, 150)
        Me.FL_Location4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location4.Name = "FL_Location4"
        Me.FL_Location4.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location4.TabIndex = 83
        Me.FL_Location4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Location3
        '
        Me.FL_Location3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location3.Location = New System.Drawing.Point(587, 124)
        Me.FL_Location3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location3.Name = "FL_Location3"
        Me.FL_Location3.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location3.TabIndex = 82
        Me.FL_Location3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Location2
        '
        Me.FL_Location2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location2.Location = New System.Drawing.Point(587, 98)
        Me.FL_Location2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location2.Name = "FL_Location2"
        Me.FL_Location2.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location2.TabIndex = 80
        Me.FL_Location2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_Location1
        '
        Me.FL_Location1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_Location1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_Location1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_Location1.Location = New System.Drawing.Point(587, 72)
        Me.FL_Location1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_Location1.Name = "FL_Location1"
        Me.FL_Location1.Size = New System.Drawing.Size(340, 20)
        Me.FL_Location1.TabIndex = 81
        Me.FL_Location1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System9
        '
        Me.FL_System9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System9.Location = New System.Drawing.Point(223, 280)
        Me.FL_System9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System9.Name = "FL_System9"
        Me.FL_System9.Size = New System.Drawing.Size(357, 20)
        Me.FL_System9.TabIndex = 78
        Me.FL_System9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System8
        '
        Me.FL_System8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System8.Location = New System.Drawing.Point(223, 254)
        Me.FL_System8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System8.Name = "FL_System8"
        Me.FL_System8.Size = New System.Drawing.Size(357, 20)
        Me.FL_System8.TabIndex = 77
        Me.FL_System8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System7
        '
        Me.FL_System7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System7.Location = New System.Drawing.Point(223, 228)
        Me.FL_System7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System7.Name = "FL_System7"
        Me.FL_System7.Size = New System.Drawing.Size(357, 20)
        Me.FL_System7.TabIndex = 76
        Me.FL_System7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System6
        '
        Me.FL_System6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System6.Location = New System.Drawing.Point(223, 202)
        Me.FL_System6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System6.Name = "FL_System6"
        Me.FL_System6.Size = New System.Drawing.Size(357, 20)
        Me.FL_System6.TabIndex = 75
        Me.FL_System6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System5
        '
        Me.FL_System5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System5.Location = New System.Drawing.Point(223, 176)
        Me.FL_System5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System5.Name = "FL_System5"
        Me.FL_System5.Size = New System.Drawing.Size(357, 20)
        Me.FL_System5.TabIndex = 74
        Me.FL_System5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System4
        '
        Me.FL_System4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System4.Location = New System.Drawing.Point(223, 150)
        Me.FL_System4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System4.Name = "FL_System4"
        Me.FL_System4.Size = New System.Drawing.Size(357, 20)
        Me.FL_System4.TabIndex = 73
        Me.FL_System4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System3
        '
        Me.FL_System3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System3.Location = New System.Drawing.Point(223, 124)
        Me.FL_System3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System3.Name = "FL_System3"
        Me.FL_System3.Size = New System.Drawing.Size(357, 20)
        Me.FL_System3.TabIndex = 72
        Me.FL_System3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FL_System2
        '
        Me.FL_System2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.FL_System2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FL_System2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FL_System2.Location = New System.Drawing.Point(223, 98)
        Me.FL_System2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.FL_System2.Name = "FL_System2"
        Me.FL_System2.Size = New System.Drawing.Size(357, 20)
    End Sub
End Class
