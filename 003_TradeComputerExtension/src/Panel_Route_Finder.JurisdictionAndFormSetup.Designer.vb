Partial Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    'NOTA: El Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.TXT_Independent.Name = "TXT_Independent"
        Me.TXT_Independent.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Independent.TabIndex = 2225
        Me.TXT_Independent.Text = "INDEPENDENT"
        Me.TXT_Independent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_Fed
        '
        Me.TF_Juris_Fed.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_Fed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_Fed.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_Fed.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_Fed.Location = New System.Drawing.Point(546, 400)
        Me.TF_Juris_Fed.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_Fed.Name = "TF_Juris_Fed"
        Me.TF_Juris_Fed.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_Fed.TabIndex = 2224
        Me.TF_Juris_Fed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Federation
        '
        Me.TXT_Federation.BackColor = System.Drawing.Color.Black
        Me.TXT_Federation.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Federation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Federation.Location = New System.Drawing.Point(579, 397)
        Me.TXT_Federation.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Federation.Name = "TXT_Federation"
        Me.TXT_Federation.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Federation.TabIndex = 2223
        Me.TXT_Federation.Text = "FEDERATION"
        Me.TXT_Federation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_Emp
        '
        Me.TF_Juris_Emp.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_Emp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_Emp.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_Emp.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_Emp.Location = New System.Drawing.Point(546, 366)
        Me.TF_Juris_Emp.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_Emp.Name = "TF_Juris_Emp"
        Me.TF_Juris_Emp.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_Emp.TabIndex = 2222
        Me.TF_Juris_Emp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Empire
        '
        Me.TXT_Empire.BackColor = System.Drawing.Color.Black
        Me.TXT_Empire.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Empire.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Empire.Location = New System.Drawing.Point(579, 363)
        Me.TXT_Empire.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Empire.Name = "TXT_Empire"
        Me.TXT_Empire.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Empire.TabIndex = 2221
        Me.TXT_Empire.Text = "EMPIRE"
        Me.TXT_Empire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_All
        '
        Me.TF_Juris_All.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_All.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_All.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_All.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_All.Location = New System.Drawing.Point(546, 332)
        Me.TF_Juris_All.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_All.Name = "TF_Juris_All"
        Me.TF_Juris_All.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_All.TabIndex = 2220
        Me.TF_Juris_All.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Alliance
        '
        Me.TXT_Alliance.BackColor = System.Drawing.Color.Black
        Me.TXT_Alliance.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Alliance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Alliance.Location = New System.Drawing.Point(579, 329)
        Me.TXT_Alliance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Alliance.Name = "TXT_Alliance"
        Me.TXT_Alliance.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Alliance.TabIndex = 2219
        Me.TXT_Alliance.Text = "ALLIANCE"
        Me.TXT_Alliance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TF_Juris_Ana
        '
        Me.TF_Juris_Ana.BackColor = System.Drawing.Color.Black
        Me.TF_Juris_Ana.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TF_Juris_Ana.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TF_Juris_Ana.ForeColor = System.Drawing.Color.Black
        Me.TF_Juris_Ana.Location = New System.Drawing.Point(546, 298)
        Me.TF_Juris_Ana.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TF_Juris_Ana.Name = "TF_Juris_Ana"
        Me.TF_Juris_Ana.Size = New System.Drawing.Size(20, 20)
        Me.TF_Juris_Ana.TabIndex = 2218
        Me.TF_Juris_Ana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Anarchy
        '
        Me.TXT_Anarchy.BackColor = System.Drawing.Color.Black
        Me.TXT_Anarchy.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Anarchy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Anarchy.Location = New System.Drawing.Point(579, 295)
        Me.TXT_Anarchy.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Anarchy.Name = "TXT_Anarchy"
        Me.TXT_Anarchy.Size = New System.Drawing.Size(399, 28)
        Me.TXT_Anarchy.TabIndex = 2217
        Me.TXT_Anarchy.Text = "ANARCHY"
        Me.TXT_Anarchy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TopLine
        '
        Me.TopLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopLine.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TopLine.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TopLine.Location = New System.Drawing.Point(10, 71)
        Me.TopLine.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TopLine.Name = "TopLine"
        Me.TopLine.Size = New System.Drawing.Size(2194, 3)
        Me.TopLine.TabIndex = 2216
        Me.TopLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Filter
        '
        Me.TXT_Filter.BackColor = System.Drawing.Color.Black
        Me.TXT_Filter.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Filter.ForeColor = System.Drawing.Color.White
        Me.TXT_Filter.Location = New System.Drawing.Point(10, 31)
        Me.TXT_Filter.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Filter.Name = "TXT_Filter"
        Me.TXT_Filter.Size = New System.Drawing.Size(2174, 45)
        Me.TXT_Filter.TabIndex = 2215
        Me.TXT_Filter.Text = "ROUTE FILTER"
        Me.TXT_Filter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_StarDistance
        '
        Me.Value_StarDistance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarDistance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarDistance.ForeColor = System.Drawing.Color.White
        Me.Value_StarDistance.Location = New System.Drawing.Point(18, 294)
        Me.Value_StarDistance.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_StarDistance.Name = "Value_StarDistance"
        Me.Value_StarDistance.Size = New System.Drawing.Size(458, 31)
        Me.Value_StarDistance.TabIndex = 2260
        Me.Value_StarDistance.Text = "10.000 LS"
        Me.Value_StarDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_MoveToExcluded
        '
        Me.BTN_MoveToExcluded.BackColor = System.Drawing.Color.Black
        Me.BTN_MoveToExcluded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MoveToExcluded.Image = My.Resources.Resources.arrow_red_out
        Me.BTN_MoveToExcluded.Location = New System.Drawing.Point(1473, 475)
        Me.BTN_MoveToExcluded.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_MoveToExcluded.Name = "BTN_MoveToExcluded"
        Me.BTN_MoveToExcluded.Size = New System.Drawing.Size(246, 60)
        Me.BTN_MoveToExcluded.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_MoveToExcluded.TabIndex = 2310
        Me.BTN_MoveToExcluded.TabStop = False
        '
        'BTN_MoveToSelected
        '
        Me.BTN_MoveToSelected.BackColor = System.Drawing.Color.Black
        Me.BTN_MoveToSelected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_MoveToSelected.Image = My.Resources.Resources.arrow_green_out
        Me.BTN_MoveToSelected.Location = New System.Drawing.Point(1473, 552)
        Me.BTN_MoveToSelected.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BTN_MoveToSelected.Name = "BTN_MoveToSelected"
        Me.BTN_MoveToSelected.Size = New System.Drawing.Size(246, 60)
        Me.BTN_MoveToSelected.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_MoveToSelected.TabIndex = 2309
        Me.BTN_MoveToSelected.TabStop = False
        '
        'PictureRoute
        '
        Me.PictureRoute.BackColor = System.Drawing.Color.Black
        Me.PictureRoute.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureRoute.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureRoute.Location = New System.Drawing.Point(20, 42)
        Me.PictureRoute.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureRoute.Name = "PictureRoute"
        Me.PictureRoute.Size = New System.Drawing.Size(191, 110)
        Me.PictureRoute.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureRoute.TabIndex = 1464
        Me.PictureRoute.TabStop = False
        '
        'Panel_Route_Finder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Magenta
        Me.ClientSize = New System.Drawing.Size(2254, 1231)
        Me.Controls.Add(Me.PictureRoute)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.BTN_Filter)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TXT_Found)
        Me.Controls.Add(Me.FRM_Results)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.TXT_Operation)
        Me.Controls.Add(Me.TXT_Results)
        Me.Controls.Add(Me.BTN_Start)
        Me.Controls.Add(Me.BTN_SearchRoute)
        Me.Controls.Add(Me.BTN_Preview)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.Finder_Border)
        Me.Controls.Add(Me.FRM_Filter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Route_Finder"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = "1503; 800"
        Me.Text = "Panel_RouteFinder"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Magenta
        Me.FRM_Results.ResumeLayout(False)
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.From_Planetary8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.To_Planetary8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.From_Planetary7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.To_Planetary7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.From_Planetary6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.To_Planetary6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.From_Planetary5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.To_Planetary5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.From_Planetary4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.To_Planetary4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.From_Planetary3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.To_Planetary3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.From_Planetary2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.To_Planetary2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.From_Planetary1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.To_Planetary1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FRM_Filter.ResumeLayout(False)
        Me.FRM_Filter.PerformLayout()
        CType(Me.Info_Commodity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_Pad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_AllegianceFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_MarketFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_DataAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_Stock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_ProfitRoute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_ProfitUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_StarDistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_MarketDistance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info_SearchRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_MoveToExcluded, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_MoveToSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureRoute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
