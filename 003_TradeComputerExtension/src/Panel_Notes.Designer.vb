<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Panel_Notes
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Notes))
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.Options_Border = New System.Windows.Forms.Label()
        Me.NoteListView = New System.Windows.Forms.TreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT_StoredNotes = New System.Windows.Forms.Label()
        Me.Panel_Collection = New System.Windows.Forms.Panel()
        Me.BTN_Rename = New System.Windows.Forms.PictureBox()
        Me.BTN_Block5 = New System.Windows.Forms.Label()
        Me.TB_Rename = New System.Windows.Forms.TextBox()
        Me.BTN_Block4 = New System.Windows.Forms.Label()
        Me.BTN_Block3 = New System.Windows.Forms.Label()
        Me.BTN_Block2 = New System.Windows.Forms.Label()
        Me.BTN_Block1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TB_Notebox = New System.Windows.Forms.TextBox()
        Me.BTN_Save = New System.Windows.Forms.Label()
        Me.Panel_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXT_NoteText = New System.Windows.Forms.Label()
        Me.BTN_Locations = New System.Windows.Forms.Label()
        Me.BTN_Markets = New System.Windows.Forms.Label()
        Me.BTN_StarSystems = New System.Windows.Forms.Label()
        Me.BTN_Personal = New System.Windows.Forms.Label()
        Me.BTN_Explorations = New System.Windows.Forms.Label()
        Me.BTN_Search = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel_Search = New System.Windows.Forms.Panel()
        Me.TB_Enter = New System.Windows.Forms.TextBox()
        Me.Clear_Exploration_WD0 = New System.Windows.Forms.Label()
        Me.TXT_NoteText2 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Value_Exploration = New System.Windows.Forms.Label()
        Me.Value_NoteText = New System.Windows.Forms.Label()
        Me.TXT_Exploration = New System.Windows.Forms.Label()
        Me.Clear_NoteText_WD0 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TXT_StarSystem = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Value_StarSystem = New System.Windows.Forms.Label()
        Me.Clear_Location_WD0 = New System.Windows.Forms.Label()
        Me.Clear_StarSystem_WD0 = New System.Windows.Forms.Label()
        Me.Value_Location = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TXT_Location = New System.Windows.Forms.Label()
        Me.TXT_Market = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Value_Market = New System.Windows.Forms.Label()
        Me.Clear_Market_WD0 = New System.Windows.Forms.Label()
        Me.BTN_Destination = New System.Windows.Forms.Label()
        Me.WaitForCalc = New System.Windows.Forms.PictureBox()
        Me.Panel_Collection.SuspendLayout()
        CType(Me.BTN_Rename, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel_Search.SuspendLayout()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BTN_Control.TabIndex = 1240
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(919, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(129, 19)
        Me.BTN_Hide.TabIndex = 1239
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(410, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(228, 19)
        Me.Panel_Info.TabIndex = 1238
        Me.Panel_Info.Text = "NOTES"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Options_Border
        '
        Me.Options_Border.BackColor = System.Drawing.Color.Black
        Me.Options_Border.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Options_Border.Location = New System.Drawing.Point(0, 19)
        Me.Options_Border.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Options_Border.Name = "Options_Border"
        Me.Options_Border.Size = New System.Drawing.Size(1048, 462)
        Me.Options_Border.TabIndex = 1237
        '
        'NoteListView
        '
        Me.NoteListView.BackColor = System.Drawing.Color.Black
        Me.NoteListView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NoteListView.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoteListView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NoteListView.HideSelection = False
        Me.NoteListView.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NoteListView.Location = New System.Drawing.Point(3, 3)
        Me.NoteListView.Name = "NoteListView"
        Me.NoteListView.Size = New System.Drawing.Size(302, 331)
        Me.NoteListView.TabIndex = 1134
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(7, 55)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1030, 3)
        Me.Label1.TabIndex = 1250
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StoredNotes
        '
        Me.TXT_StoredNotes.BackColor = System.Drawing.Color.Black
        Me.TXT_StoredNotes.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StoredNotes.ForeColor = System.Drawing.Color.White
        Me.TXT_StoredNotes.Location = New System.Drawing.Point(7, 29)
        Me.TXT_StoredNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StoredNotes.Name = "TXT_StoredNotes"
        Me.TXT_StoredNotes.Size = New System.Drawing.Size(1027, 29)
        Me.TXT_StoredNotes.TabIndex = 1249
        Me.TXT_StoredNotes.Text = "NOTE CATEGORY"
        Me.TXT_StoredNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Collection
        '
        Me.Panel_Collection.BackColor = System.Drawing.Color.Black
        Me.Panel_Collection.Controls.Add(Me.WaitForCalc)
        Me.Panel_Collection.Controls.Add(Me.NoteListView)
        Me.Panel_Collection.Controls.Add(Me.BTN_Rename)
        Me.Panel_Collection.Controls.Add(Me.BTN_Block5)
        Me.Panel_Collection.Controls.Add(Me.TB_Rename)
        Me.Panel_Collection.Controls.Add(Me.BTN_Block4)
        Me.Panel_Collection.Controls.Add(Me.BTN_Block3)
        Me.Panel_Collection.Controls.Add(Me.BTN_Block2)
        Me.Panel_Collection.Controls.Add(Me.BTN_Block1)
        Me.Panel_Collection.Location = New System.Drawing.Point(8, 135)
        Me.Panel_Collection.Name = "Panel_Collection"
        Me.Panel_Collection.Size = New System.Drawing.Size(308, 340)
        Me.Panel_Collection.TabIndex = 1251
        '
        'BTN_Rename
        '
        Me.BTN_Rename.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Rename.Image = My.Resources.Resources.Notes_on
        Me.BTN_Rename.Location = New System.Drawing.Point(283, 7)
        Me.BTN_Rename.Name = "BTN_Rename"
        Me.BTN_Rename.Size = New System.Drawing.Size(20, 20)
        Me.BTN_Rename.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Rename.TabIndex = 1265
        Me.BTN_Rename.TabStop = False
        '
        'BTN_Block5
        '
        Me.BTN_Block5.AutoEllipsis = True
        Me.BTN_Block5.BackColor = System.Drawing.Color.Black
        Me.BTN_Block5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Block5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Block5.ForeColor = System.Drawing.Color.White
        Me.BTN_Block5.Location = New System.Drawing.Point(3, 267)
        Me.BTN_Block5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Block5.Name = "BTN_Block5"
        Me.BTN_Block5.Size = New System.Drawing.Size(302, 60)
        Me.BTN_Block5.TabIndex = 1266
        Me.BTN_Block5.Text = "BLOCK #1"
        Me.BTN_Block5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TB_Rename
        '
        Me.TB_Rename.BackColor = System.Drawing.Color.Black
        Me.TB_Rename.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Rename.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_Rename.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Rename.ForeColor = System.Drawing.Color.White
        Me.TB_Rename.Location = New System.Drawing.Point(3, 46)
        Me.TB_Rename.Multiline = True
        Me.TB_Rename.Name = "TB_Rename"
        Me.TB_Rename.Size = New System.Drawing.Size(300, 20)
        Me.TB_Rename.TabIndex = 2090
        Me.TB_Rename.Text = "123 AVX"
        Me.TB_Rename.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BTN_Block4
        '
        Me.BTN_Block4.AutoEllipsis = True
        Me.BTN_Block4.BackColor = System.Drawing.Color.Black
        Me.BTN_Block4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Block4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Block4.ForeColor = System.Drawing.Color.White
        Me.BTN_Block4.Location = New System.Drawing.Point(3, 201)
        Me.BTN_Block4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Block4.Name = "BTN_Block4"
        Me.BTN_Block4.Size = New System.Drawing.Size(302, 60)
        Me.BTN_Block4.TabIndex = 1263
        Me.BTN_Block4.Text = "BLOCK #1"
        Me.BTN_Block4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Block3
        '
        Me.BTN_Block3.AutoEllipsis = True
        Me.BTN_Block3.BackColor = System.Drawing.Color.Black
        Me.BTN_Block3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Block3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Block3.ForeColor = System.Drawing.Color.White
        Me.BTN_Block3.Location = New System.Drawing.Point(3, 135)
        Me.BTN_Block3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Block3.Name = "BTN_Block3"
        Me.BTN_Block3.Size = New System.Drawing.Size(302, 60)
        Me.BTN_Block3.TabIndex = 1262
        Me.BTN_Block3.Text = "BLOCK #1"
        Me.BTN_Block3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Block2
        '
        Me.BTN_Block2.AutoEllipsis = True
        Me.BTN_Block2.BackColor = System.Drawing.Color.Black
        Me.BTN_Block2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Block2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Block2.ForeColor = System.Drawing.Color.White
        Me.BTN_Block2.Location = New System.Drawing.Point(3, 69)
        Me.BTN_Block2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Block2.Name = "BTN_Block2"
        Me.BTN_Block2.Size = New System.Drawing.Size(302, 60)
        Me.BTN_Block2.TabIndex = 1261
        Me.BTN_Block2.Text = "BLOCK #1"
        Me.BTN_Block2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Block1
        '
        Me.BTN_Block1.AutoEllipsis = True
        Me.BTN_Block1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Block1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Block1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Block1.ForeColor = System.Drawing.Color.White
        Me.BTN_Block1.Location = New System.Drawing.Point(3, 3)
        Me.BTN_Block1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Block1.Name = "BTN_Block1"
        Me.BTN_Block1.Size = New System.Drawing.Size(302, 60)
        Me.BTN_Block1.TabIndex = 1260
        Me.BTN_Block1.Text = "BLOCK #1"
        Me.BTN_Block1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.TB_Notebox)
        Me.Panel2.Location = New System.Drawing.Point(323, 135)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(714, 340)
        Me.Panel2.TabIndex = 1255
        '
        'TB_Notebox
        '
        Me.TB_Notebox.BackColor = System.Drawing.Color.Black
        Me.TB_Notebox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Notebox.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Notebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TB_Notebox.Location = New System.Drawing.Point(3, 3)
        Me.TB_Notebox.Multiline = True
        Me.TB_Notebox.Name = "TB_Notebox"
        Me.TB_Notebox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TB_Notebox.Size = New System.Drawing.Size(708, 331)
        Me.TB_Notebox.TabIndex = 1256
        Me.TB_Notebox.TabStop = False
        '
        'BTN_Save
        '
        Me.BTN_Save.BackColor = System.Drawing.Color.Red
        Me.BTN_Save.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Save.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Save.ForeColor = System.Drawing.Color.Black
        Me.BTN_Save.Location = New System.Drawing.Point(836, 110)
        Me.BTN_Save.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Save.Name = "BTN_Save"
        Me.BTN_Save.Size = New System.Drawing.Size(199, 19)
        Me.BTN_Save.TabIndex = 1256
        Me.BTN_Save.Text = "SAVE CHANGES"
        Me.BTN_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(327, 130)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(708, 1)
        Me.Label2.TabIndex = 1258
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_NoteText
        '
        Me.TXT_NoteText.BackColor = System.Drawing.Color.Black
        Me.TXT_NoteText.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NoteText.ForeColor = System.Drawing.Color.White
        Me.TXT_NoteText.Location = New System.Drawing.Point(327, 107)
        Me.TXT_NoteText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NoteText.Name = "TXT_NoteText"
        Me.TXT_NoteText.Size = New System.Drawing.Size(504, 25)
        Me.TXT_NoteText.TabIndex = 1257
        Me.TXT_NoteText.Text = "NOTE TEXT"
        Me.TXT_NoteText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Locations
        '
        Me.BTN_Locations.AutoEllipsis = True
        Me.BTN_Locations.BackColor = System.Drawing.Color.Black
        Me.BTN_Locations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Locations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Locations.ForeColor = System.Drawing.Color.White
        Me.BTN_Locations.Location = New System.Drawing.Point(629, 62)
        Me.BTN_Locations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Locations.Name = "BTN_Locations"
        Me.BTN_Locations.Size = New System.Drawing.Size(199, 29)
        Me.BTN_Locations.TabIndex = 1262
        Me.BTN_Locations.Text = "LOCATIONS"
        Me.BTN_Locations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Markets
        '
        Me.BTN_Markets.AutoEllipsis = True
        Me.BTN_Markets.BackColor = System.Drawing.Color.Black
        Me.BTN_Markets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Markets.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Markets.ForeColor = System.Drawing.Color.White
        Me.BTN_Markets.Location = New System.Drawing.Point(422, 62)
        Me.BTN_Markets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Markets.Name = "BTN_Markets"
        Me.BTN_Markets.Size = New System.Drawing.Size(199, 29)
        Me.BTN_Markets.TabIndex = 1261
        Me.BTN_Markets.Text = "TRADE MARKETS"
        Me.BTN_Markets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StarSystems
        '
        Me.BTN_StarSystems.AutoEllipsis = True
        Me.BTN_StarSystems.BackColor = System.Drawing.Color.Black
        Me.BTN_StarSystems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_StarSystems.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_StarSystems.ForeColor = System.Drawing.Color.White
        Me.BTN_StarSystems.Location = New System.Drawing.Point(215, 62)
        Me.BTN_StarSystems.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_StarSystems.Name = "BTN_StarSystems"
        Me.BTN_StarSystems.Size = New System.Drawing.Size(199, 29)
        Me.BTN_StarSystems.TabIndex = 1260
        Me.BTN_StarSystems.Text = "STAR SYSTEMS"
        Me.BTN_StarSystems.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Personal
        '
        Me.BTN_Personal.AutoEllipsis = True
        Me.BTN_Personal.BackColor = System.Drawing.Color.Black
        Me.BTN_Personal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Personal.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Personal.ForeColor = System.Drawing.Color.White
        Me.BTN_Personal.Location = New System.Drawing.Point(8, 62)
        Me.BTN_Personal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Personal.Name = "BTN_Personal"
        Me.BTN_Personal.Size = New System.Drawing.Size(199, 29)
        Me.BTN_Personal.TabIndex = 1259
        Me.BTN_Personal.Text = "PERSONAL"
        Me.BTN_Personal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Explorations
        '
        Me.BTN_Explorations.AutoEllipsis = True
        Me.BTN_Explorations.BackColor = System.Drawing.Color.Black
        Me.BTN_Explorations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Explorations.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Explorations.ForeColor = System.Drawing.Color.White
        Me.BTN_Explorations.Location = New System.Drawing.Point(836, 62)
        Me.BTN_Explorations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Explorations.Name = "BTN_Explorations"
        Me.BTN_Explorations.Size = New System.Drawing.Size(199, 29)
        Me.BTN_Explorations.TabIndex = 1263
        Me.BTN_Explorations.Text = "EXPLORATIONS"
        Me.BTN_Explorations.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Search
        '
        Me.BTN_Search.AutoEllipsis = True
        Me.BTN_Search.BackColor = System.Drawing.Color.Black
        Me.BTN_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Search.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Search.ForeColor = System.Drawing.Color.White
        Me.BTN_Search.Location = New System.Drawing.Point(11, 107)
        Me.BTN_Search.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Search.Name = "BTN_Search"
        Me.BTN_Search.Size = New System.Drawing.Size(148, 25)
        Me.BTN_Search.TabIndex = 1265
        Me.BTN_Search.Text = "SEARCH"
        Me.BTN_Search.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(7, 95)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1030, 2)
        Me.Label9.TabIndex = 1266
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Search
        '
        Me.Panel_Search.BackColor = System.Drawing.Color.Black
        Me.Panel_Search.Controls.Add(Me.TB_Enter)
        Me.Panel_Search.Controls.Add(Me.Clear_Exploration_WD0)
        Me.Panel_Search.Controls.Add(Me.TXT_NoteText2)
        Me.Panel_Search.Controls.Add(Me.Label44)
        Me.Panel_Search.Controls.Add(Me.Label81)
        Me.Panel_Search.Controls.Add(Me.Label45)
        Me.Panel_Search.Controls.Add(Me.Label80)
        Me.Panel_Search.Controls.Add(Me.Value_Exploration)
        Me.Panel_Search.Controls.Add(Me.Value_NoteText)
        Me.Panel_Search.Controls.Add(Me.TXT_Exploration)
        Me.Panel_Search.Controls.Add(Me.Clear_NoteText_WD0)
        Me.Panel_Search.Controls.Add(Me.Label52)
        Me.Panel_Search.Controls.Add(Me.Label76)
        Me.Panel_Search.Controls.Add(Me.Label55)
        Me.Panel_Search.Controls.Add(Me.TXT_StarSystem)
        Me.Panel_Search.Controls.Add(Me.Label56)
        Me.Panel_Search.Controls.Add(Me.Value_StarSystem)
        Me.Panel_Search.Controls.Add(Me.Clear_Location_WD0)
        Me.Panel_Search.Controls.Add(Me.Clear_StarSystem_WD0)
        Me.Panel_Search.Controls.Add(Me.Value_Location)
        Me.Panel_Search.Controls.Add(Me.Label72)
        Me.Panel_Search.Controls.Add(Me.TXT_Location)
        Me.Panel_Search.Controls.Add(Me.TXT_Market)
        Me.Panel_Search.Controls.Add(Me.Label62)
        Me.Panel_Search.Controls.Add(Me.Value_Market)
        Me.Panel_Search.Controls.Add(Me.Clear_Market_WD0)
        Me.Panel_Search.Location = New System.Drawing.Point(8, 135)
        Me.Panel_Search.Name = "Panel_Search"
        Me.Panel_Search.Size = New System.Drawing.Size(308, 340)
        Me.Panel_Search.TabIndex = 1267
        '
        'TB_Enter
        '
        Me.TB_Enter.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_Enter.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Enter.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_Enter.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Enter.ForeColor = System.Drawing.Color.White
        Me.TB_Enter.Location = New System.Drawing.Point(15, 283)
        Me.TB_Enter.Multiline = True
        Me.TB_Enter.Name = "TB_Enter"
        Me.TB_Enter.Size = New System.Drawing.Size(157, 20)
        Me.TB_Enter.TabIndex = 2089
        Me.TB_Enter.Text = "123 AVX"
        '
        'Clear_Exploration_WD0
        '
        Me.Clear_Exploration_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_Exploration_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_Exploration_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_Exploration_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_Exploration_WD0.Location = New System.Drawing.Point(270, 223)
        Me.Clear_Exploration_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_Exploration_WD0.Name = "Clear_Exploration_WD0"
        Me.Clear_Exploration_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_Exploration_WD0.TabIndex = 2169
        Me.Clear_Exploration_WD0.Text = "r"
        Me.Clear_Exploration_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_NoteText2
        '
        Me.TXT_NoteText2.BackColor = System.Drawing.Color.Black
        Me.TXT_NoteText2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_NoteText2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NoteText2.Location = New System.Drawing.Point(13, 3)
        Me.TXT_NoteText2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_NoteText2.Name = "TXT_NoteText2"
        Me.TXT_NoteText2.Size = New System.Drawing.Size(287, 18)
        Me.TXT_NoteText2.TabIndex = 2147
        Me.TXT_NoteText2.Text = "NOTE TEXT"
        Me.TXT_NoteText2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(11, 242)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(251, 1)
        Me.Label44.TabIndex = 2171
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label81.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label81.Location = New System.Drawing.Point(9, 3)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(4, 40)
        Me.Label81.TabIndex = 2148
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(9, 203)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(4, 40)
        Me.Label45.TabIndex = 2170
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(11, 42)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(251, 1)
        Me.Label80.TabIndex = 2151
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Exploration
        '
        Me.Value_Exploration.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Exploration.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Exploration.ForeColor = System.Drawing.Color.White
        Me.Value_Exploration.Location = New System.Drawing.Point(13, 222)
        Me.Value_Exploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Exploration.Name = "Value_Exploration"
        Me.Value_Exploration.Size = New System.Drawing.Size(249, 20)
        Me.Value_Exploration.TabIndex = 2168
        Me.Value_Exploration.Text = "SELECT EXPLORATION"
        Me.Value_Exploration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_NoteText
        '
        Me.Value_NoteText.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_NoteText.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_NoteText.ForeColor = System.Drawing.Color.White
        Me.Value_NoteText.Location = New System.Drawing.Point(13, 22)
        Me.Value_NoteText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_NoteText.Name = "Value_NoteText"
        Me.Value_NoteText.Size = New System.Drawing.Size(249, 20)
        Me.Value_NoteText.TabIndex = 2150
        Me.Value_NoteText.Text = "ENTER TEXT"
        Me.Value_NoteText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Exploration
        '
        Me.TXT_Exploration.BackColor = System.Drawing.Color.Black
        Me.TXT_Exploration.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Exploration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Exploration.Location = New System.Drawing.Point(13, 203)
        Me.TXT_Exploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Exploration.Name = "TXT_Exploration"
        Me.TXT_Exploration.Size = New System.Drawing.Size(283, 18)
        Me.TXT_Exploration.TabIndex = 2167
        Me.TXT_Exploration.Text = "EXPLORATION"
        Me.TXT_Exploration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clear_NoteText_WD0
        '
        Me.Clear_NoteText_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_NoteText_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_NoteText_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_NoteText_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_NoteText_WD0.Location = New System.Drawing.Point(270, 23)
        Me.Clear_NoteText_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_NoteText_WD0.Name = "Clear_NoteText_WD0"
        Me.Clear_NoteText_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_NoteText_WD0.TabIndex = 2149
        Me.Clear_NoteText_WD0.Text = "r"
        Me.Clear_NoteText_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(9, 153)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(4, 40)
        Me.Label52.TabIndex = 2166
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(11, 92)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(251, 1)
        Me.Label76.TabIndex = 2155
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label55.Location = New System.Drawing.Point(9, 103)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(4, 40)
        Me.Label55.TabIndex = 2165
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_StarSystem
        '
        Me.TXT_StarSystem.BackColor = System.Drawing.Color.Black
        Me.TXT_StarSystem.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_StarSystem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_StarSystem.Location = New System.Drawing.Point(13, 53)
        Me.TXT_StarSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_StarSystem.Name = "TXT_StarSystem"
        Me.TXT_StarSystem.Size = New System.Drawing.Size(283, 18)
        Me.TXT_StarSystem.TabIndex = 2152
        Me.TXT_StarSystem.Text = "STAR SYSTEM"
        Me.TXT_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(9, 53)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(4, 40)
        Me.Label56.TabIndex = 2164
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_StarSystem
        '
        Me.Value_StarSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_StarSystem.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_StarSystem.ForeColor = System.Drawing.Color.White
        Me.Value_StarSystem.Location = New System.Drawing.Point(13, 72)
        Me.Value_StarSystem.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_StarSystem.Name = "Value_StarSystem"
        Me.Value_StarSystem.Size = New System.Drawing.Size(249, 20)
        Me.Value_StarSystem.TabIndex = 2153
        Me.Value_StarSystem.Text = "SELECT STAR SYSTEM"
        Me.Value_StarSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clear_Location_WD0
        '
        Me.Clear_Location_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_Location_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_Location_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_Location_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_Location_WD0.Location = New System.Drawing.Point(270, 173)
        Me.Clear_Location_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_Location_WD0.Name = "Clear_Location_WD0"
        Me.Clear_Location_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_Location_WD0.TabIndex = 2162
        Me.Clear_Location_WD0.Text = "r"
        Me.Clear_Location_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Clear_StarSystem_WD0
        '
        Me.Clear_StarSystem_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_StarSystem_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_StarSystem_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_StarSystem_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_StarSystem_WD0.Location = New System.Drawing.Point(270, 73)
        Me.Clear_StarSystem_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_StarSystem_WD0.Name = "Clear_StarSystem_WD0"
        Me.Clear_StarSystem_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_StarSystem_WD0.TabIndex = 2154
        Me.Clear_StarSystem_WD0.Text = "r"
        Me.Clear_StarSystem_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Location
        '
        Me.Value_Location.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Location.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Location.ForeColor = System.Drawing.Color.White
        Me.Value_Location.Location = New System.Drawing.Point(13, 172)
        Me.Value_Location.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Location.Name = "Value_Location"
        Me.Value_Location.Size = New System.Drawing.Size(249, 20)
        Me.Value_Location.TabIndex = 2161
        Me.Value_Location.Text = "SELECT LOCATION"
        Me.Value_Location.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(11, 142)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(251, 1)
        Me.Label72.TabIndex = 2159
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Location
        '
        Me.TXT_Location.BackColor = System.Drawing.Color.Black
        Me.TXT_Location.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Location.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Location.Location = New System.Drawing.Point(13, 153)
        Me.TXT_Location.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Location.Name = "TXT_Location"
        Me.TXT_Location.Size = New System.Drawing.Size(283, 18)
        Me.TXT_Location.TabIndex = 2160
        Me.TXT_Location.Text = "LOCATION"
        Me.TXT_Location.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXT_Market
        '
        Me.TXT_Market.BackColor = System.Drawing.Color.Black
        Me.TXT_Market.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_Market.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Market.Location = New System.Drawing.Point(13, 103)
        Me.TXT_Market.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_Market.Name = "TXT_Market"
        Me.TXT_Market.Size = New System.Drawing.Size(283, 18)
        Me.TXT_Market.TabIndex = 2156
        Me.TXT_Market.Text = "TRADE MARKET"
        Me.TXT_Market.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(11, 192)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(251, 1)
        Me.Label62.TabIndex = 2163
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Market
        '
        Me.Value_Market.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_Market.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Market.ForeColor = System.Drawing.Color.White
        Me.Value_Market.Location = New System.Drawing.Point(13, 122)
        Me.Value_Market.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Market.Name = "Value_Market"
        Me.Value_Market.Size = New System.Drawing.Size(249, 20)
        Me.Value_Market.TabIndex = 2157
        Me.Value_Market.Text = "SELECT TRADE MARKET"
        Me.Value_Market.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Clear_Market_WD0
        '
        Me.Clear_Market_WD0.BackColor = System.Drawing.Color.Black
        Me.Clear_Market_WD0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Clear_Market_WD0.Font = New System.Drawing.Font("Webdings", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Clear_Market_WD0.ForeColor = System.Drawing.Color.White
        Me.Clear_Market_WD0.Location = New System.Drawing.Point(270, 123)
        Me.Clear_Market_WD0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Clear_Market_WD0.Name = "Clear_Market_WD0"
        Me.Clear_Market_WD0.Size = New System.Drawing.Size(30, 20)
        Me.Clear_Market_WD0.TabIndex = 2158
        Me.Clear_Market_WD0.Text = "r"
        Me.Clear_Market_WD0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Destination
        '
        Me.BTN_Destination.AutoEllipsis = True
        Me.BTN_Destination.BackColor = System.Drawing.Color.Black
        Me.BTN_Destination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Destination.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Destination.ForeColor = System.Drawing.Color.White
        Me.BTN_Destination.Location = New System.Drawing.Point(165, 107)
        Me.BTN_Destination.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Destination.Name = "BTN_Destination"
        Me.BTN_Destination.Size = New System.Drawing.Size(148, 25)
        Me.BTN_Destination.TabIndex = 1268
        Me.BTN_Destination.Text = "DESTINATION"
        Me.BTN_Destination.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WaitForCalc
        '
        Me.WaitForCalc.BackColor = System.Drawing.Color.Black
        Me.WaitForCalc.Image = CType(resources.GetObject("WaitForCalc.Image"), System.Drawing.Image)
        Me.WaitForCalc.Location = New System.Drawing.Point(139, 155)
        Me.WaitForCalc.Name = "WaitForCalc"
        Me.WaitForCalc.Size = New System.Drawing.Size(30, 30)
        Me.WaitForCalc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WaitForCalc.TabIndex = 2091
        Me.WaitForCalc.TabStop = False
        '
        'Panel_Notes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Magenta
        Me.ClientSize = New System.Drawing.Size(1048, 481)
        Me.Controls.Add(Me.BTN_Destination)
        Me.Controls.Add(Me.Panel_Collection)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BTN_Save)
        Me.Controls.Add(Me.BTN_Search)
        Me.Controls.Add(Me.BTN_Explorations)
        Me.Controls.Add(Me.BTN_Locations)
        Me.Controls.Add(Me.BTN_Markets)
        Me.Controls.Add(Me.BTN_StarSystems)
        Me.Controls.Add(Me.BTN_Personal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TXT_NoteText)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXT_StoredNotes)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.Options_Border)
        Me.Controls.Add(Me.Panel_Search)
        Me.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Notes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "1048; 481"
        Me.Text = "Panel_Notes"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Magenta
        Me.Panel_Collection.ResumeLayout(False)
        Me.Panel_Collection.PerformLayout()
        CType(Me.BTN_Rename, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel_Search.ResumeLayout(False)
        Me.Panel_Search.PerformLayout()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BTN_Control As Label
    Friend WithEvents BTN_Hide As Label
    Friend WithEvents Panel_Info As Label
    Friend WithEvents Options_Border As Label
    Friend WithEvents NoteListView As TreeView
    Friend WithEvents Label1 As Label
    Friend WithEvents TXT_StoredNotes As Label
    Friend WithEvents Panel_Collection As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TB_Notebox As TextBox
    Friend WithEvents Panel_ToolTip As ToolTip
    Friend WithEvents BTN_Save As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TXT_NoteText As Label
    Friend WithEvents BTN_Locations As Label
    Friend WithEvents BTN_Markets As Label
    Friend WithEvents BTN_StarSystems As Label
    Friend WithEvents BTN_Personal As Label
    Friend WithEvents BTN_Explorations As Label
    Friend WithEvents BTN_Block5 As Label
    Friend WithEvents BTN_Rename As PictureBox
    Friend WithEvents BTN_Block4 As Label
    Friend WithEvents BTN_Block3 As Label
    Friend WithEvents BTN_Block2 As Label
    Friend WithEvents BTN_Block1 As Label
    Friend WithEvents BTN_Search As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel_Search As Panel
    Friend WithEvents Clear_Exploration_WD0 As Label
    Friend WithEvents TXT_NoteText2 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Value_Exploration As Label
    Friend WithEvents Value_NoteText As Label
    Friend WithEvents TXT_Exploration As Label
    Friend WithEvents Clear_NoteText_WD0 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents TXT_StarSystem As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Value_StarSystem As Label
    Friend WithEvents Clear_Location_WD0 As Label
    Friend WithEvents Clear_StarSystem_WD0 As Label
    Friend WithEvents Value_Location As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents TXT_Location As Label
    Friend WithEvents TXT_Market As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents Value_Market As Label
    Friend WithEvents Clear_Market_WD0 As Label
    Friend WithEvents TB_Enter As TextBox
    Friend WithEvents TB_Rename As TextBox
    Friend WithEvents BTN_Destination As Label
    Friend WithEvents WaitForCalc As PictureBox
End Class
