<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_Journal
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
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB_Files = New System.Windows.Forms.ListBox()
        Me.LB_Events = New System.Windows.Forms.ListBox()
        Me.TXT_Events = New System.Windows.Forms.Label()
        Me.TXT_Journals = New System.Windows.Forms.Label()
        Me.BTN_SystemView = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LB_Files
        '
        Me.LB_Files.BackColor = System.Drawing.Color.Black
        Me.LB_Files.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Files.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Files.ForeColor = System.Drawing.Color.White
        Me.LB_Files.FormattingEnabled = True
        Me.LB_Files.ItemHeight = 17
        Me.LB_Files.Location = New System.Drawing.Point(12, 29)
        Me.LB_Files.Name = "LB_Files"
        Me.LB_Files.Size = New System.Drawing.Size(356, 444)
        Me.LB_Files.TabIndex = 0
        '
        'LB_Events
        '
        Me.LB_Events.BackColor = System.Drawing.Color.Black
        Me.LB_Events.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Events.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Events.ForeColor = System.Drawing.Color.White
        Me.LB_Events.FormattingEnabled = True
        Me.LB_Events.ItemHeight = 17
        Me.LB_Events.Location = New System.Drawing.Point(384, 29)
        Me.LB_Events.Name = "LB_Events"
        Me.LB_Events.Size = New System.Drawing.Size(471, 444)
        Me.LB_Events.TabIndex = 1
        '
        'TXT_Events
        '
        Me.TXT_Events.BackColor = System.Drawing.Color.Black
        Me.TXT_Events.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Events.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Events.Location = New System.Drawing.Point(381, 12)
        Me.TXT_Events.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Events.Name = "TXT_Events"
        Me.TXT_Events.Size = New System.Drawing.Size(474, 15)
        Me.TXT_Events.TabIndex = 1318
        Me.TXT_Events.Text = "EVENTS:"
        Me.TXT_Events.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Journals
        '
        Me.TXT_Journals.BackColor = System.Drawing.Color.Black
        Me.TXT_Journals.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Journals.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Journals.Location = New System.Drawing.Point(13, 12)
        Me.TXT_Journals.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Journals.Name = "TXT_Journals"
        Me.TXT_Journals.Size = New System.Drawing.Size(355, 15)
        Me.TXT_Journals.TabIndex = 1319
        Me.TXT_Journals.Text = "JOURNALS:"
        Me.TXT_Journals.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_SystemView
        '
        Me.BTN_SystemView.BackColor = System.Drawing.Color.Black
        Me.BTN_SystemView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_SystemView.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_SystemView.ForeColor = System.Drawing.Color.White
        Me.BTN_SystemView.Location = New System.Drawing.Point(331, 483)
        Me.BTN_SystemView.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_SystemView.Name = "BTN_SystemView"
        Me.BTN_SystemView.Size = New System.Drawing.Size(200, 29)
        Me.BTN_SystemView.TabIndex = 1635
        Me.BTN_SystemView.Text = "CANCEL"
        Me.BTN_SystemView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Journal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(876, 521)
        Me.Controls.Add(Me.BTN_SystemView)
        Me.Controls.Add(Me.TXT_Journals)
        Me.Controls.Add(Me.TXT_Events)
        Me.Controls.Add(Me.LB_Events)
        Me.Controls.Add(Me.LB_Files)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Panel_Journal"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PROCESSING JOURNALS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LB_Files As ListBox
    Friend WithEvents LB_Events As ListBox
    Friend WithEvents TXT_Events As Label
    Friend WithEvents TXT_Journals As Label
    Friend WithEvents BTN_SystemView As Label
End Class
