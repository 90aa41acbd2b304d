<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_Splash
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Splash))
        Me.LabelBG = New System.Windows.Forms.Label()
        Me.Progbar = New System.Windows.Forms.ProgressBar()
        Me.LoadStatus = New System.Windows.Forms.Label()
        Me.Label_Loading = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LabelBG
        '
        Me.LabelBG.BackColor = System.Drawing.Color.Black
        Me.LabelBG.Font = New System.Drawing.Font("Sintony", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBG.ForeColor = System.Drawing.Color.Black
        Me.LabelBG.Location = New System.Drawing.Point(12, 6)
        Me.LabelBG.Name = "LabelBG"
        Me.LabelBG.Size = New System.Drawing.Size(906, 30)
        Me.LabelBG.TabIndex = 11
        Me.LabelBG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progbar
        '
        Me.Progbar.BackColor = System.Drawing.Color.Black
        Me.Progbar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progbar.Location = New System.Drawing.Point(117, 11)
        Me.Progbar.Name = "Progbar"
        Me.Progbar.Size = New System.Drawing.Size(728, 20)
        Me.Progbar.Step = 5
        Me.Progbar.TabIndex = 12
        '
        'LoadStatus
        '
        Me.LoadStatus.BackColor = System.Drawing.Color.Black
        Me.LoadStatus.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LoadStatus.Location = New System.Drawing.Point(851, 11)
        Me.LoadStatus.Name = "LoadStatus"
        Me.LoadStatus.Size = New System.Drawing.Size(67, 20)
        Me.LoadStatus.TabIndex = 13
        Me.LoadStatus.Text = "100 %"
        Me.LoadStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Loading
        '
        Me.Label_Loading.BackColor = System.Drawing.Color.Black
        Me.Label_Loading.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Loading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_Loading.Location = New System.Drawing.Point(13, 11)
        Me.Label_Loading.Name = "Label_Loading"
        Me.Label_Loading.Size = New System.Drawing.Size(105, 20)
        Me.Label_Loading.TabIndex = 14
        Me.Label_Loading.Text = "LAUNCHING"
        Me.Label_Loading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Splash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(930, 45)
        Me.Controls.Add(Me.Progbar)
        Me.Controls.Add(Me.Label_Loading)
        Me.Controls.Add(Me.LoadStatus)
        Me.Controls.Add(Me.LabelBG)
        Me.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Splash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TRADE COMPUTER EXTENSION MK.II"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Silver
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelBG As Label
    Friend WithEvents Progbar As ProgressBar
    Friend WithEvents LoadStatus As Label
    Friend WithEvents Label_Loading As Label
End Class
