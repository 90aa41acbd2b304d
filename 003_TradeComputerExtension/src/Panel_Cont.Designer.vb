<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Panel_Cont
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel_info = New System.Windows.Forms.Label()
        Me.Label_Opacity = New System.Windows.Forms.Label()
        Me.Label_PanelSize = New System.Windows.Forms.Label()
        Me.LabelFontSize = New System.Windows.Forms.Label()
        Me.BTN_Save = New System.Windows.Forms.Label()
        Me.SSD_Location_close = New System.Windows.Forms.Label()
        Me.Value_FontSize = New System.Windows.Forms.Label()
        Me.Value_PanelSize = New System.Windows.Forms.Label()
        Me.Value_Opacity = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TB_Data = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ValueX = New System.Windows.Forms.Label()
        Me.LabelX = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ValueY = New System.Windows.Forms.Label()
        Me.LabelY = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Panel_info
        '
        Me.Panel_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_info.ForeColor = System.Drawing.Color.Black
        Me.Panel_info.Location = New System.Drawing.Point(0, 0)
        Me.Panel_info.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Panel_info.Name = "Panel_info"
        Me.Panel_info.Size = New System.Drawing.Size(434, 29)
        Me.Panel_info.TabIndex = 5
        Me.Panel_info.Text = "CONTROL"
        Me.Panel_info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Opacity
        '
        Me.Label_Opacity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_Opacity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Opacity.ForeColor = System.Drawing.Color.Black
        Me.Label_Opacity.Location = New System.Drawing.Point(15, 50)
        Me.Label_Opacity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_Opacity.Name = "Label_Opacity"
        Me.Label_Opacity.Size = New System.Drawing.Size(210, 32)
        Me.Label_Opacity.TabIndex = 419
        Me.Label_Opacity.Text = "OPACITY"
        Me.Label_Opacity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_PanelSize
        '
        Me.Label_PanelSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_PanelSize.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PanelSize.ForeColor = System.Drawing.Color.Black
        Me.Label_PanelSize.Location = New System.Drawing.Point(15, 110)
        Me.Label_PanelSize.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label_PanelSize.Name = "Label_PanelSize"
        Me.Label_PanelSize.Size = New System.Drawing.Size(210, 32)
        Me.Label_PanelSize.TabIndex = 420
        Me.Label_PanelSize.Text = "PANEL SIZE"
        Me.Label_PanelSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelFontSize
        '
        Me.LabelFontSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelFontSize.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFontSize.ForeColor = System.Drawing.Color.Black
        Me.LabelFontSize.Location = New System.Drawing.Point(15, 170)
        Me.LabelFontSize.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LabelFontSize.Name = "LabelFontSize"
        Me.LabelFontSize.Size = New System.Drawing.Size(210, 32)
        Me.LabelFontSize.TabIndex = 421
        Me.LabelFontSize.Text = "FONT SIZE"
        Me.LabelFontSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Save
        '
        Me.BTN_Save.BackColor = System.Drawing.Color.Black
        Me.BTN_Save.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Save.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Save.ForeColor = System.Drawing.Color.White
        Me.BTN_Save.Location = New System.Drawing.Point(15, 340)
        Me.BTN_Save.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(419, 33)
        Me.BTN_Save.TabIndex = 467
        Me.BTN_Save.Text = "SAVE CHANGES"
        Me.BTN_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SSD_Location_close
        '
        Me.SSD_Location_close.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Location_close.Font = New System.Drawing.Font("Wingdings 2", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.SSD_Location_close.ForeColor = System.Drawing.Color.Black
        Me.SSD_Location_close.Location = New System.Drawing.Point(426, 0)
        Me.SSD_Location_close.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Location_close.Name = "SSD_Location_close"
        Me.SSD_Location_close.Size = New System.Drawing.Size(28, 29)
        Me.SSD_Location_close.TabIndex = 468
        Me.SSD_Location_close.Text = "S"
        Me.SSD_Location_close.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_FontSize
        '
        Me.Value_FontSize.BackColor = System.Drawing.Color.Black
        Me.Value_FontSize.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_FontSize.ForeColor = System.Drawing.Color.White
        Me.Value_FontSize.Location = New System.Drawing.Point(225, 170)
        Me.Value_FontSize.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_FontSize.Name = "Value_FontSize"
        Me.Value_FontSize.Size = New System.Drawing.Size(210, 30)
        Me.Value_FontSize.TabIndex = 471
        Me.Value_FontSize.Text = "100 %"
        Me.Value_FontSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_PanelSize
        '
        Me.Value_PanelSize.BackColor = System.Drawing.Color.Black
        Me.Value_PanelSize.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_PanelSize.ForeColor = System.Drawing.Color.White
        Me.Value_PanelSize.Location = New System.Drawing.Point(225, 110)
        Me.Value_PanelSize.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_PanelSize.Name = "Value_PanelSize"
        Me.Value_PanelSize.Size = New System.Drawing.Size(210, 30)
        Me.Value_PanelSize.TabIndex = 470
        Me.Value_PanelSize.Text = "100 %"
        Me.Value_PanelSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Value_Opacity
        '
        Me.Value_Opacity.BackColor = System.Drawing.Color.Black
        Me.Value_Opacity.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Opacity.ForeColor = System.Drawing.Color.White
        Me.Value_Opacity.Location = New System.Drawing.Point(225, 50)
        Me.Value_Opacity.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Value_Opacity.Name = "Value_Opacity"
        Me.Value_Opacity.Size = New System.Drawing.Size(210, 30)
        Me.Value_Opacity.TabIndex = 469
        Me.Value_Opacity.Text = "100 %"
        Me.Value_Opacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label294
        '
        Me.Label294.AutoEllipsis = True
        Me.Label294.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label294.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label294.ForeColor = System.Drawing.Color.Black
        Me.Label294.Location = New System.Drawing.Point(15, 81)
        Me.Label294.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(420, 2)
        Me.Label294.TabIndex = 2247
        Me.Label294.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(15, 141)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(420, 2)
        Me.Label6.TabIndex = 2248
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(15, 201)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(420, 2)
        Me.Label7.TabIndex = 2249
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(223, 80)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(212, 25)
        Me.Label8.TabIndex = 2250
        Me.Label8.Text = "50 - 100 %"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(223, 140)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(212, 25)
        Me.Label9.TabIndex = 2251
        Me.Label9.Text = "50 - 150 %"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Sintony", 8.249999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(223, 200)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(212, 25)
        Me.Label10.TabIndex = 2252
        Me.Label10.Text = "50 - 150 %"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TB_Data
        '
        Me.TB_Data.BackColor = System.Drawing.Color.Black
        Me.TB_Data.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Data.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Data.ForeColor = System.Drawing.Color.White
        Me.TB_Data.Location = New System.Drawing.Point(124, 51)
        Me.TB_Data.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TB_Data.Name = "TB_Data"
        Me.TB_Data.Size = New System.Drawing.Size(100, 30)
        Me.TB_Data.TabIndex = 2253
        Me.TB_Data.Text = "0"
        Me.TB_Data.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 261)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(420, 2)
        Me.Label1.TabIndex = 2256
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueX
        '
        Me.ValueX.BackColor = System.Drawing.Color.Black
        Me.ValueX.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueX.ForeColor = System.Drawing.Color.White
        Me.ValueX.Location = New System.Drawing.Point(225, 230)
        Me.ValueX.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueX.Name = "ValueX"
        Me.ValueX.Size = New System.Drawing.Size(210, 30)
        Me.ValueX.TabIndex = 2255
        Me.ValueX.Text = "0"
        Me.ValueX.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelX
        '
        Me.LabelX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX.ForeColor = System.Drawing.Color.Black
        Me.LabelX.Location = New System.Drawing.Point(15, 230)
        Me.LabelX.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(210, 32)
        Me.LabelX.TabIndex = 2254
        Me.LabelX.Text = "X-COORDINATE"
        Me.LabelX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(15, 321)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(420, 2)
        Me.Label4.TabIndex = 2259
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ValueY
        '
        Me.ValueY.BackColor = System.Drawing.Color.Black
        Me.ValueY.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueY.ForeColor = System.Drawing.Color.White
        Me.ValueY.Location = New System.Drawing.Point(225, 290)
        Me.ValueY.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.ValueY.Name = "ValueY"
        Me.ValueY.Size = New System.Drawing.Size(210, 30)
        Me.ValueY.TabIndex = 2258
        Me.ValueY.Text = "0"
        Me.ValueY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelY
        '
        Me.LabelY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelY.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelY.ForeColor = System.Drawing.Color.Black
        Me.LabelY.Location = New System.Drawing.Point(15, 290)
        Me.LabelY.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LabelY.Name = "LabelY"
        Me.LabelY.Size = New System.Drawing.Size(210, 32)
        Me.LabelY.TabIndex = 2257
        Me.LabelY.Text = "Y-COORDINATE"
        Me.LabelY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Cont
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(456, 387)
        Me.Controls.Add(Me.ValueX)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ValueY)
        Me.Controls.Add(Me.LabelY)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelX)
        Me.Controls.Add(Me.TB_Data)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label294)
        Me.Controls.Add(Me.Value_FontSize)
        Me.Controls.Add(Me.Value_PanelSize)
        Me.Controls.Add(Me.Value_Opacity)
        Me.Controls.Add(Me.SSD_Location_close)
        Me.Controls.Add(Me.BTN_Save)
        Me.Controls.Add(Me.LabelFontSize)
        Me.Controls.Add(Me.Label_PanelSize)
        Me.Controls.Add(Me.Label_Opacity)
        Me.Controls.Add(Me.Panel_info)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Cont"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Panel_Control"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel_info As Label
    Friend WithEvents Label_Opacity As Label
    Friend WithEvents Label_PanelSize As Label
    Friend WithEvents LabelFontSize As Label
    Friend WithEvents BTN_Save As Label
    Friend WithEvents SSD_Location_close As Label
    Friend WithEvents Value_FontSize As Label
    Friend WithEvents Value_PanelSize As Label
    Friend WithEvents Value_Opacity As Label
    Friend WithEvents Label294 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents TB_Data As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ValueX As Label
    Friend WithEvents LabelX As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents ValueY As Label
    Friend WithEvents LabelY As Label
End Class
