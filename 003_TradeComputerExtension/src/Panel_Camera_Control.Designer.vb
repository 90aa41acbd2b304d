<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_Camera_Control
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.BTN_ZoomIn = New System.Windows.Forms.Label()
        Me.BTN_ZoomOut = New System.Windows.Forms.Label()
        Me.BTN_TakePic = New System.Windows.Forms.Label()
        Me.ObjectName = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(840, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(160, 19)
        Me.BTN_Hide.TabIndex = 1241
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(400, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(200, 19)
        Me.Panel_Info.TabIndex = 1243
        Me.Panel_Info.Text = "CAMERA CONTROL"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ZoomIn
        '
        Me.BTN_ZoomIn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ZoomIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ZoomIn.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ZoomIn.ForeColor = System.Drawing.Color.Black
        Me.BTN_ZoomIn.Location = New System.Drawing.Point(0, 0)
        Me.BTN_ZoomIn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ZoomIn.Name = "BTN_ZoomIn"
        Me.BTN_ZoomIn.Size = New System.Drawing.Size(160, 19)
        Me.BTN_ZoomIn.TabIndex = 1244
        Me.BTN_ZoomIn.Text = "ZOOM IN"
        Me.BTN_ZoomIn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ZoomOut
        '
        Me.BTN_ZoomOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ZoomOut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ZoomOut.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ZoomOut.ForeColor = System.Drawing.Color.Black
        Me.BTN_ZoomOut.Location = New System.Drawing.Point(168, 0)
        Me.BTN_ZoomOut.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ZoomOut.Name = "BTN_ZoomOut"
        Me.BTN_ZoomOut.Size = New System.Drawing.Size(160, 19)
        Me.BTN_ZoomOut.TabIndex = 1245
        Me.BTN_ZoomOut.Text = "ZOOM OUT"
        Me.BTN_ZoomOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_TakePic
        '
        Me.BTN_TakePic.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_TakePic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_TakePic.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_TakePic.ForeColor = System.Drawing.Color.Black
        Me.BTN_TakePic.Location = New System.Drawing.Point(672, 0)
        Me.BTN_TakePic.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_TakePic.Name = "BTN_TakePic"
        Me.BTN_TakePic.Size = New System.Drawing.Size(160, 19)
        Me.BTN_TakePic.TabIndex = 1246
        Me.BTN_TakePic.Text = "TAKE PICTURE"
        Me.BTN_TakePic.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ObjectName
        '
        Me.ObjectName.AutoEllipsis = True
        Me.ObjectName.BackColor = System.Drawing.Color.DodgerBlue
        Me.ObjectName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ObjectName.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ObjectName.ForeColor = System.Drawing.Color.White
        Me.ObjectName.Location = New System.Drawing.Point(328, 21)
        Me.ObjectName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ObjectName.Name = "ObjectName"
        Me.ObjectName.Size = New System.Drawing.Size(344, 19)
        Me.ObjectName.TabIndex = 1247
        Me.ObjectName.Text = "CAMERA OBJECT"
        Me.ObjectName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Camera_Control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1000, 40)
        Me.Controls.Add(Me.ObjectName)
        Me.Controls.Add(Me.BTN_TakePic)
        Me.Controls.Add(Me.BTN_ZoomOut)
        Me.Controls.Add(Me.BTN_ZoomIn)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Panel_Camera_Control"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1000; 20"
        Me.Text = "Panel_CameraControls"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.DarkGray
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BTN_Hide As Label
    Friend WithEvents Panel_Info As Label
    Friend WithEvents BTN_ZoomIn As Label
    Friend WithEvents BTN_ZoomOut As Label
    Friend WithEvents BTN_TakePic As Label
    Friend WithEvents ObjectName As Label
End Class
