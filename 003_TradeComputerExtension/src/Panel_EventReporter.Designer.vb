<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_EventReporter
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
        Me.components = New System.ComponentModel.Container()
        Me.Event1bartext = New System.Windows.Forms.Label()
        Me.EventTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.EventTimer4 = New System.Windows.Forms.Timer(Me.components)
        Me.EventTimer3 = New System.Windows.Forms.Timer(Me.components)
        Me.EventTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Event1Symbol = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.Event_Log = New System.Windows.Forms.ListBox()
        Me.Event1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Event2 = New System.Windows.Forms.Panel()
        Me.Event2Symbol = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Event2bartext = New System.Windows.Forms.Label()
        Me.Event3 = New System.Windows.Forms.Panel()
        Me.Event3Symbol = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Event3bartext = New System.Windows.Forms.Label()
        Me.Event4 = New System.Windows.Forms.Panel()
        Me.Event4Symbol = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Event4bartext = New System.Windows.Forms.Label()
        CType(Me.Event1Symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Event1.SuspendLayout()
        Me.Event2.SuspendLayout()
        CType(Me.Event2Symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Event3.SuspendLayout()
        CType(Me.Event3Symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Event4.SuspendLayout()
        CType(Me.Event4Symbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Event1bartext
        '
        Me.Event1bartext.AutoEllipsis = True
        Me.Event1bartext.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Event1bartext.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Event1bartext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event1bartext.Location = New System.Drawing.Point(30, 5)
        Me.Event1bartext.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Event1bartext.Name = "Event1bartext"
        Me.Event1bartext.Size = New System.Drawing.Size(375, 25)
        Me.Event1bartext.TabIndex = 481
        Me.Event1bartext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EventTimer1
        '
        Me.EventTimer1.Interval = 1000
        '
        'EventTimer4
        '
        Me.EventTimer4.Interval = 1000
        '
        'EventTimer3
        '
        Me.EventTimer3.Interval = 1000
        '
        'EventTimer2
        '
        Me.EventTimer2.Interval = 1000
        '
        'Event1Symbol
        '
        Me.Event1Symbol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event1Symbol.BackgroundImage = My.Resources.Resources.warning
        Me.Event1Symbol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Event1Symbol.Location = New System.Drawing.Point(0, 5)
        Me.Event1Symbol.Name = "Event1Symbol"
        Me.Event1Symbol.Size = New System.Drawing.Size(30, 25)
        Me.Event1Symbol.TabIndex = 484
        Me.Event1Symbol.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(405, 19)
        Me.Panel_Info.TabIndex = 1097
        Me.Panel_Info.Text = "EVENT REPORTER"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Event_Log
        '
        Me.Event_Log.BackColor = System.Drawing.Color.Black
        Me.Event_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Event_Log.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Event_Log.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event_Log.FormattingEnabled = True
        Me.Event_Log.ItemHeight = 17
        Me.Event_Log.Location = New System.Drawing.Point(0, 164)
        Me.Event_Log.Name = "Event_Log"
        Me.Event_Log.Size = New System.Drawing.Size(405, 121)
        Me.Event_Log.TabIndex = 1098
        '
        'Event1
        '
        Me.Event1.Controls.Add(Me.Event1Symbol)
        Me.Event1.Controls.Add(Me.Label2)
        Me.Event1.Controls.Add(Me.Label1)
        Me.Event1.Controls.Add(Me.Event1bartext)
        Me.Event1.Location = New System.Drawing.Point(0, 23)
        Me.Event1.Name = "Event1"
        Me.Event1.Size = New System.Drawing.Size(405, 35)
        Me.Event1.TabIndex = 1099
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(405, 2)
        Me.Label2.TabIndex = 1099
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(405, 2)
        Me.Label1.TabIndex = 1098
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Event2
        '
        Me.Event2.Controls.Add(Me.Event2Symbol)
        Me.Event2.Controls.Add(Me.Label3)
        Me.Event2.Controls.Add(Me.Label4)
        Me.Event2.Controls.Add(Me.Event2bartext)
        Me.Event2.Location = New System.Drawing.Point(0, 58)
        Me.Event2.Name = "Event2"
        Me.Event2.Size = New System.Drawing.Size(405, 35)
        Me.Event2.TabIndex = 1100
        '
        'Event2Symbol
        '
        Me.Event2Symbol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event2Symbol.BackgroundImage = My.Resources.Resources.warning
        Me.Event2Symbol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Event2Symbol.Location = New System.Drawing.Point(0, 5)
        Me.Event2Symbol.Name = "Event2Symbol"
        Me.Event2Symbol.Size = New System.Drawing.Size(30, 25)
        Me.Event2Symbol.TabIndex = 484
        Me.Event2Symbol.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(0, 30)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(405, 2)
        Me.Label3.TabIndex = 1099
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 3)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(405, 2)
        Me.Label4.TabIndex = 1098
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Event2bartext
        '
        Me.Event2bartext.AutoEllipsis = True
        Me.Event2bartext.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Event2bartext.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Event2bartext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event2bartext.Location = New System.Drawing.Point(30, 5)
        Me.Event2bartext.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Event2bartext.Name = "Event2bartext"
        Me.Event2bartext.Size = New System.Drawing.Size(375, 25)
        Me.Event2bartext.TabIndex = 481
        Me.Event2bartext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Event3
        '
        Me.Event3.Controls.Add(Me.Event3Symbol)
        Me.Event3.Controls.Add(Me.Label5)
        Me.Event3.Controls.Add(Me.Label6)
        Me.Event3.Controls.Add(Me.Event3bartext)
        Me.Event3.Location = New System.Drawing.Point(0, 93)
        Me.Event3.Name = "Event3"
        Me.Event3.Size = New System.Drawing.Size(405, 35)
        Me.Event3.TabIndex = 1101
        '
        'Event3Symbol
        '
        Me.Event3Symbol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event3Symbol.BackgroundImage = My.Resources.Resources.warning
        Me.Event3Symbol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Event3Symbol.Location = New System.Drawing.Point(0, 5)
        Me.Event3Symbol.Name = "Event3Symbol"
        Me.Event3Symbol.Size = New System.Drawing.Size(30, 25)
        Me.Event3Symbol.TabIndex = 484
        Me.Event3Symbol.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 30)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(405, 2)
        Me.Label5.TabIndex = 1099
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(0, 3)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(405, 2)
        Me.Label6.TabIndex = 1098
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Event3bartext
        '
        Me.Event3bartext.AutoEllipsis = True
        Me.Event3bartext.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Event3bartext.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Event3bartext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event3bartext.Location = New System.Drawing.Point(30, 5)
        Me.Event3bartext.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Event3bartext.Name = "Event3bartext"
        Me.Event3bartext.Size = New System.Drawing.Size(375, 25)
        Me.Event3bartext.TabIndex = 481
        Me.Event3bartext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Event4
        '
        Me.Event4.Controls.Add(Me.Event4Symbol)
        Me.Event4.Controls.Add(Me.Label7)
        Me.Event4.Controls.Add(Me.Label8)
        Me.Event4.Controls.Add(Me.Event4bartext)
        Me.Event4.Location = New System.Drawing.Point(0, 128)
        Me.Event4.Name = "Event4"
        Me.Event4.Size = New System.Drawing.Size(405, 35)
        Me.Event4.TabIndex = 1102
        '
        'Event4Symbol
        '
        Me.Event4Symbol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event4Symbol.BackgroundImage = My.Resources.Resources.warning
        Me.Event4Symbol.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Event4Symbol.Location = New System.Drawing.Point(0, 5)
        Me.Event4Symbol.Name = "Event4Symbol"
        Me.Event4Symbol.Size = New System.Drawing.Size(30, 25)
        Me.Event4Symbol.TabIndex = 484
        Me.Event4Symbol.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(0, 30)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(405, 2)
        Me.Label7.TabIndex = 1099
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 3)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(405, 2)
        Me.Label8.TabIndex = 1098
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Event4bartext
        '
        Me.Event4bartext.AutoEllipsis = True
        Me.Event4bartext.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Event4bartext.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Event4bartext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Event4bartext.Location = New System.Drawing.Point(30, 5)
        Me.Event4bartext.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Event4bartext.Name = "Event4bartext"
        Me.Event4bartext.Size = New System.Drawing.Size(375, 25)
        Me.Event4bartext.TabIndex = 481
        Me.Event4bartext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_EventReporter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(408, 285)
        Me.Controls.Add(Me.Event_Log)
        Me.Controls.Add(Me.Event4)
        Me.Controls.Add(Me.Event3)
        Me.Controls.Add(Me.Event2)
        Me.Controls.Add(Me.Event1)
        Me.Controls.Add(Me.Panel_Info)
        Me.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_EventReporter"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "408; 285"
        Me.Text = "Panel_EventReporter"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Silver
        CType(Me.Event1Symbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Event1.ResumeLayout(False)
        Me.Event2.ResumeLayout(False)
        CType(Me.Event2Symbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Event3.ResumeLayout(False)
        CType(Me.Event3Symbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Event4.ResumeLayout(False)
        CType(Me.Event4Symbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Event1bartext As System.Windows.Forms.Label
    Friend WithEvents Event1Symbol As System.Windows.Forms.PictureBox
    Friend WithEvents EventTimer1 As System.Windows.Forms.Timer
    Friend WithEvents EventTimer4 As System.Windows.Forms.Timer
    Friend WithEvents EventTimer3 As System.Windows.Forms.Timer
    Friend WithEvents EventTimer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel_Info As System.Windows.Forms.Label
    Friend WithEvents Event_Log As System.Windows.Forms.ListBox
    Friend WithEvents Event1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Event2 As System.Windows.Forms.Panel
    Friend WithEvents Event2Symbol As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Event2bartext As System.Windows.Forms.Label
    Friend WithEvents Event3 As System.Windows.Forms.Panel
    Friend WithEvents Event3Symbol As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Event3bartext As System.Windows.Forms.Label
    Friend WithEvents Event4 As System.Windows.Forms.Panel
    Friend WithEvents Event4Symbol As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Event4bartext As System.Windows.Forms.Label
End Class
