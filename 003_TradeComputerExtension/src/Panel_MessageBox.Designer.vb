<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_MessageBox
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.StandbyGif = New System.Windows.Forms.PictureBox()
        Me.TXT_Standby = New System.Windows.Forms.Label()
        Me.BTN_Terminate = New System.Windows.Forms.Label()
        Me.BTN_SendReport = New System.Windows.Forms.Label()
        Me.BTN_Continue = New System.Windows.Forms.Label()
        CType(Me.StandbyGif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Red
        Me.Label55.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(8, 54)
        Me.Label55.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(780, 3)
        Me.Label55.TabIndex = 1561
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Black
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Red
        Me.Label56.Location = New System.Drawing.Point(15, 15)
        Me.Label56.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(765, 31)
        Me.Label56.TabIndex = 1562
        Me.Label56.Text = "VELRELIN HAS DETECTED AN ERROR"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(15, 77)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(765, 31)
        Me.Label1.TabIndex = 1563
        Me.Label1.Text = "Sorry, but unfortunately an error has occurred in VELRELIN."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(15, 108)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(765, 31)
        Me.Label2.TabIndex = 1564
        Me.Label2.Text = "I recommend terminating VELRELIN to prevent data loss."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(15, 154)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(765, 180)
        Me.Label3.TabIndex = 1565
        Me.Label3.Text = "VELRELIN now creates an error report, which should then be sent attached to the develo" &
    "per by e-mail so that the error can be corrected."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StandbyGif
        '
        Me.StandbyGif.Image = Global.Trade_Computer_Extension.My.Resources.Resources.Work_indicator
        Me.StandbyGif.Location = New System.Drawing.Point(114, 268)
        Me.StandbyGif.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.StandbyGif.Name = "StandbyGif"
        Me.StandbyGif.Size = New System.Drawing.Size(45, 46)
        Me.StandbyGif.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.StandbyGif.TabIndex = 1566
        Me.StandbyGif.TabStop = False
        '
        'TXT_Standby
        '
        Me.TXT_Standby.BackColor = System.Drawing.Color.Black
        Me.TXT_Standby.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Standby.ForeColor = System.Drawing.Color.White
        Me.TXT_Standby.Location = New System.Drawing.Point(170, 268)
        Me.TXT_Standby.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.TXT_Standby.Name = "TXT_Standby"
        Me.TXT_Standby.Size = New System.Drawing.Size(531, 46)
        Me.TXT_Standby.TabIndex = 1567
        Me.TXT_Standby.Text = "Please wait for the report to be completed"
        Me.TXT_Standby.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Terminate
        '
        Me.BTN_Terminate.BackColor = System.Drawing.Color.Black
        Me.BTN_Terminate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Terminate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Terminate.ForeColor = System.Drawing.Color.White
        Me.BTN_Terminate.Location = New System.Drawing.Point(50, 362)
        Me.BTN_Terminate.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Terminate.Name = "BTN_Terminate"
        Me.BTN_Terminate.Size = New System.Drawing.Size(224, 45)
        Me.BTN_Terminate.TabIndex = 1568
        Me.BTN_Terminate.Text = "TERMINATE"
        Me.BTN_Terminate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_SendReport
        '
        Me.BTN_SendReport.BackColor = System.Drawing.Color.Black
        Me.BTN_SendReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SendReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SendReport.ForeColor = System.Drawing.Color.White
        Me.BTN_SendReport.Location = New System.Drawing.Point(284, 362)
        Me.BTN_SendReport.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_SendReport.Name = "BTN_SendReport"
        Me.BTN_SendReport.Size = New System.Drawing.Size(224, 45)
        Me.BTN_SendReport.TabIndex = 1569
        Me.BTN_SendReport.Text = "SEND REPORT"
        Me.BTN_SendReport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Continue
        '
        Me.BTN_Continue.BackColor = System.Drawing.Color.Black
        Me.BTN_Continue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Continue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Continue.ForeColor = System.Drawing.Color.White
        Me.BTN_Continue.Location = New System.Drawing.Point(520, 362)
        Me.BTN_Continue.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.BTN_Continue.Name = "BTN_Continue"
        Me.BTN_Continue.Size = New System.Drawing.Size(224, 45)
        Me.BTN_Continue.TabIndex = 1570
        Me.BTN_Continue.Text = "CONTINUE"
        Me.BTN_Continue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_MessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(795, 431)
        Me.Controls.Add(Me.BTN_Continue)
        Me.Controls.Add(Me.BTN_SendReport)
        Me.Controls.Add(Me.BTN_Terminate)
        Me.Controls.Add(Me.TXT_Standby)
        Me.Controls.Add(Me.StandbyGif)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Panel_MessageBox"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Panel_MessageBox"
        Me.TopMost = True
        CType(Me.StandbyGif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents StandbyGif As PictureBox
    Friend WithEvents TXT_Standby As Label
    Friend WithEvents BTN_Terminate As Label
    Friend WithEvents BTN_SendReport As Label
    Friend WithEvents BTN_Continue As Label
End Class
