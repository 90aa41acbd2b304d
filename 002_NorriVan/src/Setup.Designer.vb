Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Setup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setup))
        Me.Label_VELRELIN_Installation = New System.Windows.Forms.Label()
        Me.Button_SelectFolder = New System.Windows.Forms.Button()
        Me.Label_VELRELIN_Location = New System.Windows.Forms.Label()
        Me.CheckBox_AutostartNorriVan = New System.Windows.Forms.CheckBox()
        Me.CheckBox_AutostartVELRELIN = New System.Windows.Forms.CheckBox()
        Me.CheckBox_LimitedExtraction = New System.Windows.Forms.CheckBox()
        Me.CheckBox_NotifyMe = New System.Windows.Forms.CheckBox()
        Me.Button_PlayNotify = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox_CPUCores = New System.Windows.Forms.ComboBox()
        Me.Label_NorriVanInfo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_ServerSelected = New System.Windows.Forms.Label()
        Me.Button_ServerConfig = New System.Windows.Forms.Button()
        Me.Panel_ServerConfig = New System.Windows.Forms.Panel()
        Me.Label_SelectedServer = New System.Windows.Forms.Label()
        Me.TextBox_ServerName = New System.Windows.Forms.TextBox()
        Me.TextBox_SystemsFile = New System.Windows.Forms.TextBox()
        Me.TextBox_StationsFile = New System.Windows.Forms.TextBox()
        Me.Button_ServerConfig_Exit = New System.Windows.Forms.Button()
        Me.Button_ServerRemove = New System.Windows.Forms.Button()
        Me.Button_ServerAdd = New System.Windows.Forms.Button()
        Me.ComboBox_ServerSelect = New System.Windows.Forms.ComboBox()
        Me.Label_SystemsLink = New System.Windows.Forms.Label()
        Me.Label_StationsLink = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel_ServerConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_VELRELIN_Installation
        '
        Me.Label_VELRELIN_Installation.AutoSize = True
        Me.Label_VELRELIN_Installation.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label_VELRELIN_Installation.Location = New System.Drawing.Point(26, 25)
        Me.Label_VELRELIN_Installation.Name = "Label_VELRELIN_Installation"
        Me.Label_VELRELIN_Installation.Size = New System.Drawing.Size(315, 29)
        Me.Label_VELRELIN_Installation.TabIndex = 0
        Me.Label_VELRELIN_Installation.Text = "VELRELIN Mk.II Installation Folder"
        '
        'Button_SelectFolder
        '
        Me.Button_SelectFolder.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_SelectFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Button_SelectFolder.ForeColor = System.Drawing.Color.Black
        Me.Button_SelectFolder.Location = New System.Drawing.Point(645, 22)
        Me.Button_SelectFolder.Name = "Button_SelectFolder"
        Me.Button_SelectFolder.Size = New System.Drawing.Size(142, 37)
        Me.Button_SelectFolder.TabIndex = 1
        Me.Button_SelectFolder.Text = "Select"
        Me.Button_SelectFolder.UseVisualStyleBackColor = False
        '
        'Label_VELRELIN_Location
        '
        Me.Label_VELRELIN_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_VELRELIN_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_VELRELIN_Location.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_VELRELIN_Location.Location = New System.Drawing.Point(26, 66)
        Me.Label_VELRELIN_Location.Name = "Label_VELRELIN_Location"
        Me.Label_VELRELIN_Location.Size = New System.Drawing.Size(761, 39)
        Me.Label_VELRELIN_Location.TabIndex = 2
        '
        'CheckBox_AutostartNorriVan
        '
        Me.CheckBox_AutostartNorriVan.AutoSize = True
        Me.CheckBox_AutostartNorriVan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_AutostartNorriVan.Location = New System.Drawing.Point(26, 174)
        Me.CheckBox_AutostartNorriVan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_AutostartNorriVan.Name = "CheckBox_AutostartNorriVan"
        Me.CheckBox_AutostartNorriVan.Size = New System.Drawing.Size(436, 33)
        Me.CheckBox_AutostartNorriVan.TabIndex = 3
        Me.CheckBox_AutostartNorriVan.Text = "Autostart of VELRELIN-Relay with Windows"
        Me.CheckBox_AutostartNorriVan.UseVisualStyleBackColor = True
        '
        'CheckBox_AutostartVELRELIN
        '
        Me.CheckBox_AutostartVELRELIN.AutoSize = True
        Me.CheckBox_AutostartVELRELIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_AutostartVELRELIN.Location = New System.Drawing.Point(26, 217)
        Me.CheckBox_AutostartVELRELIN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_AutostartVELRELIN.Name = "CheckBox_AutostartVELRELIN"
        Me.CheckBox_AutostartVELRELIN.Size = New System.Drawing.Size(546, 33)
        Me.CheckBox_AutostartVELRELIN.TabIndex = 4
        Me.CheckBox_AutostartVELRELIN.Text = "Autostart of VELRELIN when processing is completed"
        Me.CheckBox_AutostartVELRELIN.UseVisualStyleBackColor = True
        '
        'CheckBox_LimitedExtraction
        '
        Me.CheckBox_LimitedExtraction.AutoSize = True
        Me.CheckBox_LimitedExtraction.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_LimitedExtraction.Location = New System.Drawing.Point(26, 260)
        Me.CheckBox_LimitedExtraction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_LimitedExtraction.Name = "CheckBox_LimitedExtraction"
        Me.CheckBox_LimitedExtraction.Size = New System.Drawing.Size(431, 33)
        Me.CheckBox_LimitedExtraction.TabIndex = 5
        Me.CheckBox_LimitedExtraction.Text = "Limit extraction to information sphere"
        Me.CheckBox_LimitedExtraction.UseVisualStyleBackColor = True
        '
        'CheckBox_NotifyMe
        '
        Me.CheckBox_NotifyMe.AutoSize = True
        Me.CheckBox_NotifyMe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_NotifyMe.Location = New System.Drawing.Point(26, 303)
        Me.CheckBox_NotifyMe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox_NotifyMe.Name = "CheckBox_NotifyMe"
        Me.CheckBox_NotifyMe.Size = New System.Drawing.Size(473, 33)
        Me.CheckBox_NotifyMe.TabIndex = 6
        Me.CheckBox_NotifyMe.Text = "Notify me when processing is completed"
        Me.CheckBox_NotifyMe.UseVisualStyleBackColor = True
        '
        'Button_PlayNotify
        '
        Me.Button_PlayNotify.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_PlayNotify.Font = New System.Drawing.Font("Wingdings 3", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button_PlayNotify.ForeColor = System.Drawing.Color.Black
        Me.Button_PlayNotify.Location = New System.Drawing.Point(474, 300)
        Me.Button_PlayNotify.Name = "Button_PlayNotify"
        Me.Button_PlayNotify.Size = New System.Drawing.Size(63, 37)
        Me.Button_PlayNotify.TabIndex = 7
        Me.Button_PlayNotify.Text = "u"
        Me.Button_PlayNotify.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label1.Location = New System.Drawing.Point(21, 358)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(455, 29)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Number of performance CPU cores used:"
        '
        'ComboBox_CPUCores
        '
        Me.ComboBox_CPUCores.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.ComboBox_CPUCores.FormattingEnabled = True
        Me.ComboBox_CPUCores.Location = New System.Drawing.Point(482, 354)
        Me.ComboBox_CPUCores.Name = "ComboBox_CPUCores"
        Me.ComboBox_CPUCores.Size = New System.Drawing.Size(300, 37)
        Me.ComboBox_CPUCores.TabIndex = 9
        '
        'Label_NorriVanInfo
        '
        Me.Label_NorriVanInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_NorriVanInfo.Location = New System.Drawing.Point(16, 400)
        Me.Label_NorriVanInfo.Name = "Label_NorriVanInfo"
        Me.Label_NorriVanInfo.Size = New System.Drawing.Size(783, 28)
        Me.Label_NorriVanInfo.TabIndex = 12
        Me.Label_NorriVanInfo.Text = "VELRELIN-Relay (c) 2024 by Zalvono"
        Me.Label_NorriVanInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label2.Location = New System.Drawing.Point(26, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(205, 29)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Download Server:"
        '
        'Label_ServerSelected
        '
        Me.Label_ServerSelected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ServerSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label_ServerSelected.Location = New System.Drawing.Point(220, 128)
        Me.Label_ServerSelected.Name = "Label_ServerSelected"
        Me.Label_ServerSelected.Size = New System.Drawing.Size(524, 33)
        Me.Label_ServerSelected.TabIndex = 14
        Me.Label_ServerSelected.Text = "Server-Name"
        '
        'Button_ServerConfig
        '
        Me.Button_ServerConfig.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_ServerConfig.BackgroundImage = CType(resources.GetObject("Button_ServerConfig.BackgroundImage"), System.Drawing.Image)
        Me.Button_ServerConfig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button_ServerConfig.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Button_ServerConfig.ForeColor = System.Drawing.Color.Black
        Me.Button_ServerConfig.Location = New System.Drawing.Point(752, 125)
        Me.Button_ServerConfig.Name = "Button_ServerConfig"
        Me.Button_ServerConfig.Size = New System.Drawing.Size(39, 40)
        Me.Button_ServerConfig.TabIndex = 15
        Me.Button_ServerConfig.UseVisualStyleBackColor = False
        '
        'Panel_ServerConfig
        '
        Me.Panel_ServerConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_ServerConfig.Controls.Add(Me.Label_SelectedServer)
        Me.Panel_ServerConfig.Controls.Add(Me.TextBox_ServerName)
        Me.Panel_ServerConfig.Controls.Add(Me.TextBox_SystemsFile)
        Me.Panel_ServerConfig.Controls.Add(Me.TextBox_StationsFile)
        Me.Panel_ServerConfig.Controls.Add(Me.Button_ServerConfig_Exit)
        Me.Panel_ServerConfig.Controls.Add(Me.Button_ServerRemove)
        Me.Panel_ServerConfig.Controls.Add(Me.Button_ServerAdd)
        Me.Panel_ServerConfig.Controls.Add(Me.ComboBox_ServerSelect)
        Me.Panel_ServerConfig.Controls.Add(Me.Label_SystemsLink)
        Me.Panel_ServerConfig.Controls.Add(Me.Label_StationsLink)
        Me.Panel_ServerConfig.Controls.Add(Me.Label4)
        Me.Panel_ServerConfig.Location = New System.Drawing.Point(26, 22)
        Me.Panel_ServerConfig.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel_ServerConfig.Name = "Panel_ServerConfig"
        Me.Panel_ServerConfig.Size = New System.Drawing.Size(765, 372)
        Me.Panel_ServerConfig.TabIndex = 16
        '
        'Label_SelectedServer
        '
        Me.Label_SelectedServer.AutoSize = True
        Me.Label_SelectedServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label_SelectedServer.Location = New System.Drawing.Point(16, 31)
        Me.Label_SelectedServer.Name = "Label_SelectedServer"
        Me.Label_SelectedServer.Size = New System.Drawing.Size(192, 29)
        Me.Label_SelectedServer.TabIndex = 26
        Me.Label_SelectedServer.Text = "Selected Server:"
        '
        'TextBox_ServerName
        '
        Me.TextBox_ServerName.BackColor = System.Drawing.Color.Black
        Me.TextBox_ServerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.TextBox_ServerName.ForeColor = System.Drawing.Color.White
        Me.TextBox_ServerName.Location = New System.Drawing.Point(173, 102)
        Me.TextBox_ServerName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_ServerName.Name = "TextBox_ServerName"
        Me.TextBox_ServerName.Size = New System.Drawing.Size(568, 33)
        Me.TextBox_ServerName.TabIndex = 23
        '
        'TextBox_SystemsFile
        '
        Me.TextBox_SystemsFile.BackColor = System.Drawing.Color.Black
        Me.TextBox_SystemsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.TextBox_SystemsFile.ForeColor = System.Drawing.Color.White
        Me.TextBox_SystemsFile.Location = New System.Drawing.Point(21, 272)
        Me.TextBox_SystemsFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_SystemsFile.Name = "TextBox_SystemsFile"
        Me.TextBox_SystemsFile.Size = New System.Drawing.Size(720, 33)
        Me.TextBox_SystemsFile.TabIndex = 25
        '
        'TextBox_StationsFile
        '
        Me.TextBox_StationsFile.BackColor = System.Drawing.Color.Black
        Me.TextBox_StationsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.TextBox_StationsFile.ForeColor = System.Drawing.Color.White
        Me.TextBox_StationsFile.Location = New System.Drawing.Point(21, 190)
        Me.TextBox_StationsFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox_StationsFile.Name = "TextBox_StationsFile"
        Me.TextBox_StationsFile.Size = New System.Drawing.Size(720, 33)
        Me.TextBox_StationsFile.TabIndex = 24
        '
        'Button_ServerConfig_Exit
        '
        Me.Button_ServerConfig_Exit.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_ServerConfig_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ServerConfig_Exit.ForeColor = System.Drawing.Color.Black
        Me.Button_ServerConfig_Exit.Location = New System.Drawing.Point(268, 320)
        Me.Button_ServerConfig_Exit.Name = "Button_ServerConfig_Exit"
        Me.Button_ServerConfig_Exit.Size = New System.Drawing.Size(225, 37)
        Me.Button_ServerConfig_Exit.TabIndex = 22
        Me.Button_ServerConfig_Exit.Text = "Close"
        Me.Button_ServerConfig_Exit.UseVisualStyleBackColor = False
        '
        'Button_ServerRemove
        '
        Me.Button_ServerRemove.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_ServerRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ServerRemove.ForeColor = System.Drawing.Color.Black
        Me.Button_ServerRemove.Location = New System.Drawing.Point(517, 320)
        Me.Button_ServerRemove.Name = "Button_ServerRemove"
        Me.Button_ServerRemove.Size = New System.Drawing.Size(225, 37)
        Me.Button_ServerRemove.TabIndex = 21
        Me.Button_ServerRemove.Text = "Remove Server"
        Me.Button_ServerRemove.UseVisualStyleBackColor = False
        '
        'Button_ServerAdd
        '
        Me.Button_ServerAdd.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button_ServerAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ServerAdd.ForeColor = System.Drawing.Color.Black
        Me.Button_ServerAdd.Location = New System.Drawing.Point(21, 320)
        Me.Button_ServerAdd.Name = "Button_ServerAdd"
        Me.Button_ServerAdd.Size = New System.Drawing.Size(225, 37)
        Me.Button_ServerAdd.TabIndex = 20
        Me.Button_ServerAdd.Text = "Add Server"
        Me.Button_ServerAdd.UseVisualStyleBackColor = False
        '
        'ComboBox_ServerSelect
        '
        Me.ComboBox_ServerSelect.BackColor = System.Drawing.Color.Black
        Me.ComboBox_ServerSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.ComboBox_ServerSelect.ForeColor = System.Drawing.Color.White
        Me.ComboBox_ServerSelect.FormattingEnabled = True
        Me.ComboBox_ServerSelect.Location = New System.Drawing.Point(215, 28)
        Me.ComboBox_ServerSelect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ComboBox_ServerSelect.Name = "ComboBox_ServerSelect"
        Me.ComboBox_ServerSelect.Size = New System.Drawing.Size(527, 37)
        Me.ComboBox_ServerSelect.TabIndex = 19
        '
        'Label_SystemsLink
        '
        Me.Label_SystemsLink.AutoSize = True
        Me.Label_SystemsLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label_SystemsLink.Location = New System.Drawing.Point(16, 240)
        Me.Label_SystemsLink.Name = "Label_SystemsLink"
        Me.Label_SystemsLink.Size = New System.Drawing.Size(207, 29)
        Me.Label_SystemsLink.TabIndex = 16
        Me.Label_SystemsLink.Text = "Systems File Link:"
        '
        'Label_StationsLink
        '
        Me.Label_StationsLink.AutoSize = True
        Me.Label_StationsLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label_StationsLink.Location = New System.Drawing.Point(16, 158)
        Me.Label_StationsLink.Name = "Label_StationsLink"
        Me.Label_StationsLink.Size = New System.Drawing.Size(202, 29)
        Me.Label_StationsLink.TabIndex = 15
        Me.Label_StationsLink.Text = "Stations File Link:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label4.Location = New System.Drawing.Point(16, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(161, 29)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Server Name:"
        '
        'Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(816, 434)
        Me.Controls.Add(Me.Panel_ServerConfig)
        Me.Controls.Add(Me.Button_ServerConfig)
        Me.Controls.Add(Me.Label_ServerSelected)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_NorriVanInfo)
        Me.Controls.Add(Me.ComboBox_CPUCores)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button_PlayNotify)
        Me.Controls.Add(Me.CheckBox_NotifyMe)
        Me.Controls.Add(Me.CheckBox_LimitedExtraction)
        Me.Controls.Add(Me.CheckBox_AutostartVELRELIN)
        Me.Controls.Add(Me.CheckBox_AutostartNorriVan)
        Me.Controls.Add(Me.Label_VELRELIN_Location)
        Me.Controls.Add(Me.Button_SelectFolder)
        Me.Controls.Add(Me.Label_VELRELIN_Installation)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Setup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VELRELIN-Relay Setup"
        Me.Panel_ServerConfig.ResumeLayout(False)
        Me.Panel_ServerConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label_VELRELIN_Installation As Label
    Friend WithEvents Button_SelectFolder As Button
    Friend WithEvents Label_VELRELIN_Location As Label
    Friend WithEvents CheckBox_AutostartNorriVan As CheckBox
    Friend WithEvents CheckBox_AutostartVELRELIN As CheckBox
    Friend WithEvents CheckBox_LimitedExtraction As CheckBox
    Friend WithEvents CheckBox_NotifyMe As CheckBox
    Friend WithEvents Button_PlayNotify As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox_CPUCores As ComboBox
    Friend WithEvents Label_NorriVanInfo As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label_ServerSelected As Label
    Friend WithEvents Button_ServerConfig As Button
    Friend WithEvents Panel_ServerConfig As Panel
    Friend WithEvents Label_SystemsLink As Label
    Friend WithEvents Label_StationsLink As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Button_ServerConfig_Exit As Button
    Friend WithEvents Button_ServerRemove As Button
    Friend WithEvents Button_ServerAdd As Button
    Friend WithEvents ComboBox_ServerSelect As ComboBox
    Friend WithEvents TextBox_SystemsFile As TextBox
    Friend WithEvents TextBox_StationsFile As TextBox
    Friend WithEvents TextBox_ServerName As TextBox
    Friend WithEvents Label_SelectedServer As Label
End Class
