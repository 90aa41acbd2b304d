<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Panel_Sum2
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
        Me.components = New System.ComponentModel.Container()
        Me.BTN_Summary = New System.Windows.Forms.Label()
        Me.Value_Obj1 = New System.Windows.Forms.Label()
        Me.Value_Obj2 = New System.Windows.Forms.Label()
        Me.Value_Obj3 = New System.Windows.Forms.Label()
        Me.Value_Obj4 = New System.Windows.Forms.Label()
        Me.Value_Obj7 = New System.Windows.Forms.Label()
        Me.Value_Obj5 = New System.Windows.Forms.Label()
        Me.Value_Obj6 = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.Panel_Tooltip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Menu_Indicator = New System.Windows.Forms.Label()
        Me.BTN_Notes = New System.Windows.Forms.PictureBox()
        Me.BTN_Hide = New System.Windows.Forms.PictureBox()
        Me.BTN_Control = New System.Windows.Forms.PictureBox()
        Me.BTN_ScrollDown = New System.Windows.Forms.PictureBox()
        Me.BTN_ScrollUp = New System.Windows.Forms.PictureBox()
        Me.BTN_Locations = New System.Windows.Forms.PictureBox()
        Me.BTN_Markets = New System.Windows.Forms.PictureBox()
        Me.BTN_Bodies = New System.Windows.Forms.PictureBox()
        Me.PIC_Obj7 = New System.Windows.Forms.PictureBox()
        Me.PIC_Obj6 = New System.Windows.Forms.PictureBox()
        Me.PIC_Obj5 = New System.Windows.Forms.PictureBox()
        Me.PIC_Obj4 = New System.Windows.Forms.PictureBox()
        Me.Bar4 = New System.Windows.Forms.Label()
        Me.PIC_Obj3 = New System.Windows.Forms.PictureBox()
        Me.Bar3 = New System.Windows.Forms.Label()
        Me.PIC_Obj2 = New System.Windows.Forms.PictureBox()
        Me.Bar2 = New System.Windows.Forms.Label()
        Me.PIC_Obj1 = New System.Windows.Forms.PictureBox()
        Me.Bar1 = New System.Windows.Forms.Label()
        Me.Bar7 = New System.Windows.Forms.Label()
        Me.Bar6 = New System.Windows.Forms.Label()
        Me.Bar5 = New System.Windows.Forms.Label()
        Me.Notes_Indicator = New System.Windows.Forms.Label()
        Me.BTN_Command1 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command2 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command3 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command4 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command5 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command6 = New System.Windows.Forms.PictureBox()
        Me.BTN_Command7 = New System.Windows.Forms.PictureBox()
        Me.PIC_Scooping = New System.Windows.Forms.PictureBox()
        Me.SignalBio1 = New System.Windows.Forms.PictureBox()
        Me.SignalBio2 = New System.Windows.Forms.PictureBox()
        Me.SignalBio3 = New System.Windows.Forms.PictureBox()
        Me.SignalBio4 = New System.Windows.Forms.PictureBox()
        Me.SignalBio5 = New System.Windows.Forms.PictureBox()
        Me.SignalBio6 = New System.Windows.Forms.PictureBox()
        Me.SignalBio7 = New System.Windows.Forms.PictureBox()
        CType(Me.BTN_Notes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Hide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Control, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ScrollDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_ScrollUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Locations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Markets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Bodies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Obj7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Obj6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Obj5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Obj4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Obj3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Obj2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Obj1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_Command7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC_Scooping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignalBio1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignalBio2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignalBio3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignalBio4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignalBio5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignalBio6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SignalBio7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Summary
        '
        Me.BTN_Summary.BackColor = System.Drawing.Color.Black
        Me.BTN_Summary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Summary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_Summary.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Summary.ForeColor = System.Drawing.Color.White
        Me.BTN_Summary.Location = New System.Drawing.Point(0, 350)
        Me.BTN_Summary.Margin = New System.Windows.Forms.Padding(0)
        Me.BTN_Summary.Name = "BTN_Summary"
        Me.BTN_Summary.Size = New System.Drawing.Size(24, 200)
        Me.BTN_Summary.TabIndex = 1835
        Me.BTN_Summary.Text = "SUMMARY"
        Me.BTN_Summary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Obj1
        '
        Me.Value_Obj1.AutoEllipsis = True
        Me.Value_Obj1.BackColor = System.Drawing.Color.Transparent
        Me.Value_Obj1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Obj1.ForeColor = System.Drawing.Color.White
        Me.Value_Obj1.Location = New System.Drawing.Point(3, 97)
        Me.Value_Obj1.Name = "Value_Obj1"
        Me.Value_Obj1.Size = New System.Drawing.Size(150, 20)
        Me.Value_Obj1.TabIndex = 1856
        Me.Value_Obj1.Text = "OBJECT NAME"
        Me.Value_Obj1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Obj2
        '
        Me.Value_Obj2.AutoEllipsis = True
        Me.Value_Obj2.BackColor = System.Drawing.Color.Transparent
        Me.Value_Obj2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Obj2.ForeColor = System.Drawing.Color.White
        Me.Value_Obj2.Location = New System.Drawing.Point(3, 207)
        Me.Value_Obj2.Name = "Value_Obj2"
        Me.Value_Obj2.Size = New System.Drawing.Size(150, 20)
        Me.Value_Obj2.TabIndex = 1857
        Me.Value_Obj2.Text = "OBJECT NAME"
        Me.Value_Obj2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Obj3
        '
        Me.Value_Obj3.AutoEllipsis = True
        Me.Value_Obj3.BackColor = System.Drawing.Color.Transparent
        Me.Value_Obj3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Obj3.ForeColor = System.Drawing.Color.White
        Me.Value_Obj3.Location = New System.Drawing.Point(3, 317)
        Me.Value_Obj3.Name = "Value_Obj3"
        Me.Value_Obj3.Size = New System.Drawing.Size(150, 20)
        Me.Value_Obj3.TabIndex = 1858
        Me.Value_Obj3.Text = "OBJECT NAME"
        Me.Value_Obj3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Obj4
        '
        Me.Value_Obj4.AutoEllipsis = True
        Me.Value_Obj4.BackColor = System.Drawing.Color.Transparent
        Me.Value_Obj4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Obj4.ForeColor = System.Drawing.Color.White
        Me.Value_Obj4.Location = New System.Drawing.Point(3, 427)
        Me.Value_Obj4.Name = "Value_Obj4"
        Me.Value_Obj4.Size = New System.Drawing.Size(150, 20)
        Me.Value_Obj4.TabIndex = 1859
        Me.Value_Obj4.Text = "OBJECT NAME"
        Me.Value_Obj4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Obj7
        '
        Me.Value_Obj7.AutoEllipsis = True
        Me.Value_Obj7.BackColor = System.Drawing.Color.Transparent
        Me.Value_Obj7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Obj7.ForeColor = System.Drawing.Color.White
        Me.Value_Obj7.Location = New System.Drawing.Point(3, 757)
        Me.Value_Obj7.Name = "Value_Obj7"
        Me.Value_Obj7.Size = New System.Drawing.Size(150, 20)
        Me.Value_Obj7.TabIndex = 1860
        Me.Value_Obj7.Text = "OBJECT NAME"
        Me.Value_Obj7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Obj5
        '
        Me.Value_Obj5.AutoEllipsis = True
        Me.Value_Obj5.BackColor = System.Drawing.Color.Transparent
        Me.Value_Obj5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Obj5.ForeColor = System.Drawing.Color.White
        Me.Value_Obj5.Location = New System.Drawing.Point(3, 537)
        Me.Value_Obj5.Name = "Value_Obj5"
        Me.Value_Obj5.Size = New System.Drawing.Size(150, 20)
        Me.Value_Obj5.TabIndex = 1861
        Me.Value_Obj5.Text = "OBJECT NAME"
        Me.Value_Obj5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Obj6
        '
        Me.Value_Obj6.AutoEllipsis = True
        Me.Value_Obj6.BackColor = System.Drawing.Color.Transparent
        Me.Value_Obj6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Obj6.ForeColor = System.Drawing.Color.White
        Me.Value_Obj6.Location = New System.Drawing.Point(3, 647)
        Me.Value_Obj6.Name = "Value_Obj6"
        Me.Value_Obj6.Size = New System.Drawing.Size(150, 20)
        Me.Value_Obj6.TabIndex = 1862
        Me.Value_Obj6.Text = "OBJECT NAME"
        Me.Value_Obj6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(196, 22)
        Me.Panel_Info.TabIndex = 1863
        Me.Panel_Info.Text = "SUMMARY"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Menu_Indicator
        '
        Me.Menu_Indicator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Menu_Indicator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Menu_Indicator.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Indicator.ForeColor = System.Drawing.Color.Black
        Me.Menu_Indicator.Location = New System.Drawing.Point(67, 59)
        Me.Menu_Indicator.Name = "Menu_Indicator"
        Me.Menu_Indicator.Size = New System.Drawing.Size(30, 5)
        Me.Menu_Indicator.TabIndex = 1867
        Me.Menu_Indicator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Notes
        '
        Me.BTN_Notes.BackColor = System.Drawing.Color.Black
        Me.BTN_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Notes.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Notes.Location = New System.Drawing.Point(131, 29)
        Me.BTN_Notes.Name = "BTN_Notes"
        Me.BTN_Notes.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Notes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Notes.TabIndex = 1866
        Me.BTN_Notes.TabStop = False
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.Black
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Hide.Location = New System.Drawing.Point(164, 29)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Hide.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Hide.TabIndex = 1865
        Me.BTN_Hide.TabStop = False
        '
        'BTN_Control
        '
        Me.BTN_Control.BackColor = System.Drawing.Color.Black
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Control.Location = New System.Drawing.Point(3, 29)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Control.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Control.TabIndex = 1864
        Me.BTN_Control.TabStop = False
        '
        'BTN_ScrollDown
        '
        Me.BTN_ScrollDown.BackColor = System.Drawing.Color.Black
        Me.BTN_ScrollDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ScrollDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ScrollDown.Location = New System.Drawing.Point(3, 868)
        Me.BTN_ScrollDown.Name = "BTN_ScrollDown"
        Me.BTN_ScrollDown.Size = New System.Drawing.Size(150, 30)
        Me.BTN_ScrollDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ScrollDown.TabIndex = 1855
        Me.BTN_ScrollDown.TabStop = False
        '
        'BTN_ScrollUp
        '
        Me.BTN_ScrollUp.BackColor = System.Drawing.Color.Black
        Me.BTN_ScrollUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ScrollUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_ScrollUp.Location = New System.Drawing.Point(3, 65)
        Me.BTN_ScrollUp.Name = "BTN_ScrollUp"
        Me.BTN_ScrollUp.Size = New System.Drawing.Size(150, 30)
        Me.BTN_ScrollUp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_ScrollUp.TabIndex = 1854
        Me.BTN_ScrollUp.TabStop = False
        '
        'BTN_Locations
        '
        Me.BTN_Locations.BackColor = System.Drawing.Color.Black
        Me.BTN_Locations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Locations.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Locations.Location = New System.Drawing.Point(98, 29)
        Me.BTN_Locations.Name = "BTN_Locations"
        Me.BTN_Locations.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Locations.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Locations.TabIndex = 1853
        Me.BTN_Locations.TabStop = False
        '
        'BTN_Markets
        '
        Me.BTN_Markets.BackColor = System.Drawing.Color.Black
        Me.BTN_Markets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Markets.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Markets.Location = New System.Drawing.Point(67, 29)
        Me.BTN_Markets.Name = "BTN_Markets"
        Me.BTN_Markets.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Markets.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Markets.TabIndex = 1852
        Me.BTN_Markets.TabStop = False
        '
        'BTN_Bodies
        '
        Me.BTN_Bodies.BackColor = System.Drawing.Color.Black
        Me.BTN_Bodies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Bodies.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Bodies.Location = New System.Drawing.Point(36, 29)
        Me.BTN_Bodies.Name = "BTN_Bodies"
        Me.BTN_Bodies.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Bodies.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Bodies.TabIndex = 1851
        Me.BTN_Bodies.TabStop = False
        '
        'PIC_Obj7
        '
        Me.PIC_Obj7.BackColor = System.Drawing.Color.Black
        Me.PIC_Obj7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC_Obj7.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Obj7.Location = New System.Drawing.Point(3, 777)
        Me.PIC_Obj7.Name = "PIC_Obj7"
        Me.PIC_Obj7.Size = New System.Drawing.Size(150, 85)
        Me.PIC_Obj7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Obj7.TabIndex = 1847
        Me.PIC_Obj7.TabStop = False
        '
        'PIC_Obj6
        '
        Me.PIC_Obj6.BackColor = System.Drawing.Color.Black
        Me.PIC_Obj6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC_Obj6.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Obj6.Location = New System.Drawing.Point(3, 667)
        Me.PIC_Obj6.Name = "PIC_Obj6"
        Me.PIC_Obj6.Size = New System.Drawing.Size(150, 85)
        Me.PIC_Obj6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Obj6.TabIndex = 1845
        Me.PIC_Obj6.TabStop = False
        '
        'PIC_Obj5
        '
        Me.PIC_Obj5.BackColor = System.Drawing.Color.Black
        Me.PIC_Obj5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC_Obj5.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Obj5.Location = New System.Drawing.Point(3, 557)
        Me.PIC_Obj5.Name = "PIC_Obj5"
        Me.PIC_Obj5.Size = New System.Drawing.Size(150, 85)
        Me.PIC_Obj5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Obj5.TabIndex = 1843
        Me.PIC_Obj5.TabStop = False
        '
        'PIC_Obj4
        '
        Me.PIC_Obj4.BackColor = System.Drawing.Color.Black
        Me.PIC_Obj4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC_Obj4.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Obj4.Location = New System.Drawing.Point(3, 447)
        Me.PIC_Obj4.Name = "PIC_Obj4"
        Me.PIC_Obj4.Size = New System.Drawing.Size(150, 85)
        Me.PIC_Obj4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Obj4.TabIndex = 1841
        Me.PIC_Obj4.TabStop = False
        '
        'Bar4
        '
        Me.Bar4.BackColor = System.Drawing.Color.Black
        Me.Bar4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar4.ForeColor = System.Drawing.Color.White
        Me.Bar4.Image = My.Resources.Resources._3DBar
        Me.Bar4.Location = New System.Drawing.Point(146, 477)
        Me.Bar4.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar4.Name = "Bar4"
        Me.Bar4.Size = New System.Drawing.Size(50, 24)
        Me.Bar4.TabIndex = 1842
        Me.Bar4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Obj3
        '
        Me.PIC_Obj3.BackColor = System.Drawing.Color.Black
        Me.PIC_Obj3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC_Obj3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Obj3.Location = New System.Drawing.Point(3, 337)
        Me.PIC_Obj3.Name = "PIC_Obj3"
        Me.PIC_Obj3.Size = New System.Drawing.Size(150, 85)
        Me.PIC_Obj3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Obj3.TabIndex = 1839
        Me.PIC_Obj3.TabStop = False
        '
        'Bar3
        '
        Me.Bar3.BackColor = System.Drawing.Color.Black
        Me.Bar3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar3.ForeColor = System.Drawing.Color.White
        Me.Bar3.Image = My.Resources.Resources._3DBar
        Me.Bar3.Location = New System.Drawing.Point(146, 367)
        Me.Bar3.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(50, 24)
        Me.Bar3.TabIndex = 1840
        Me.Bar3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Obj2
        '
        Me.PIC_Obj2.BackColor = System.Drawing.Color.Black
        Me.PIC_Obj2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC_Obj2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Obj2.Location = New System.Drawing.Point(3, 227)
        Me.PIC_Obj2.Name = "PIC_Obj2"
        Me.PIC_Obj2.Size = New System.Drawing.Size(150, 85)
        Me.PIC_Obj2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Obj2.TabIndex = 1837
        Me.PIC_Obj2.TabStop = False
        '
        'Bar2
        '
        Me.Bar2.BackColor = System.Drawing.Color.Black
        Me.Bar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar2.ForeColor = System.Drawing.Color.White
        Me.Bar2.Image = My.Resources.Resources._3DBar
        Me.Bar2.Location = New System.Drawing.Point(146, 257)
        Me.Bar2.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(50, 24)
        Me.Bar2.TabIndex = 1838
        Me.Bar2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PIC_Obj1
        '
        Me.PIC_Obj1.BackColor = System.Drawing.Color.Black
        Me.PIC_Obj1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC_Obj1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Obj1.Location = New System.Drawing.Point(3, 117)
        Me.PIC_Obj1.Name = "PIC_Obj1"
        Me.PIC_Obj1.Size = New System.Drawing.Size(150, 85)
        Me.PIC_Obj1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Obj1.TabIndex = 1641
        Me.PIC_Obj1.TabStop = False
        '
        'Bar1
        '
        Me.Bar1.BackColor = System.Drawing.Color.Black
        Me.Bar1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar1.ForeColor = System.Drawing.Color.White
        Me.Bar1.Image = My.Resources.Resources._3DBar
        Me.Bar1.Location = New System.Drawing.Point(146, 147)
        Me.Bar1.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(50, 24)
        Me.Bar1.TabIndex = 1836
        Me.Bar1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar7
        '
        Me.Bar7.BackColor = System.Drawing.Color.Black
        Me.Bar7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar7.ForeColor = System.Drawing.Color.White
        Me.Bar7.Image = My.Resources.Resources._3DBar
        Me.Bar7.Location = New System.Drawing.Point(146, 807)
        Me.Bar7.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar7.Name = "Bar7"
        Me.Bar7.Size = New System.Drawing.Size(50, 24)
        Me.Bar7.TabIndex = 1848
        Me.Bar7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar6
        '
        Me.Bar6.BackColor = System.Drawing.Color.Black
        Me.Bar6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar6.ForeColor = System.Drawing.Color.White
        Me.Bar6.Image = My.Resources.Resources._3DBar
        Me.Bar6.Location = New System.Drawing.Point(146, 697)
        Me.Bar6.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar6.Name = "Bar6"
        Me.Bar6.Size = New System.Drawing.Size(50, 24)
        Me.Bar6.TabIndex = 1846
        Me.Bar6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bar5
        '
        Me.Bar5.BackColor = System.Drawing.Color.Black
        Me.Bar5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bar5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bar5.ForeColor = System.Drawing.Color.White
        Me.Bar5.Image = My.Resources.Resources._3DBar
        Me.Bar5.Location = New System.Drawing.Point(146, 587)
        Me.Bar5.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar5.Name = "Bar5"
        Me.Bar5.Size = New System.Drawing.Size(50, 24)
        Me.Bar5.TabIndex = 1844
        Me.Bar5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Notes_Indicator
        '
        Me.Notes_Indicator.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Notes_Indicator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Notes_Indicator.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notes_Indicator.ForeColor = System.Drawing.Color.Black
        Me.Notes_Indicator.Location = New System.Drawing.Point(131, 59)
        Me.Notes_Indicator.Name = "Notes_Indicator"
        Me.Notes_Indicator.Size = New System.Drawing.Size(30, 5)
        Me.Notes_Indicator.TabIndex = 1868
        Me.Notes_Indicator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Command1
        '
        Me.BTN_Command1.BackColor = System.Drawing.Color.Black
        Me.BTN_Command1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Command1.Image = My.Resources.Resources.RouteTo
        Me.BTN_Command1.Location = New System.Drawing.Point(154, 117)
        Me.BTN_Command1.Name = "BTN_Command1"
        Me.BTN_Command1.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Command1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Command1.TabIndex = 1869
        Me.BTN_Command1.TabStop = False
        '
        'BTN_Command2
        '
        Me.BTN_Command2.BackColor = System.Drawing.Color.Black
        Me.BTN_Command2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Command2.Image = My.Resources.Resources.RouteTo
        Me.BTN_Command2.Location = New System.Drawing.Point(154, 227)
        Me.BTN_Command2.Name = "BTN_Command2"
        Me.BTN_Command2.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Command2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Command2.TabIndex = 1870
        Me.BTN_Command2.TabStop = False
        '
        'BTN_Command3
        '
        Me.BTN_Command3.BackColor = System.Drawing.Color.Black
        Me.BTN_Command3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Command3.Image = My.Resources.Resources.RouteTo
        Me.BTN_Command3.Location = New System.Drawing.Point(153, 337)
        Me.BTN_Command3.Name = "BTN_Command3"
        Me.BTN_Command3.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Command3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Command3.TabIndex = 1871
        Me.BTN_Command3.TabStop = False
        '
        'BTN_Command4
        '
        Me.BTN_Command4.BackColor = System.Drawing.Color.Black
        Me.BTN_Command4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Command4.Image = My.Resources.Resources.RouteTo
        Me.BTN_Command4.Location = New System.Drawing.Point(154, 447)
        Me.BTN_Command4.Name = "BTN_Command4"
        Me.BTN_Command4.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Command4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Command4.TabIndex = 1872
        Me.BTN_Command4.TabStop = False
        '
        'BTN_Command5
        '
        Me.BTN_Command5.BackColor = System.Drawing.Color.Black
        Me.BTN_Command5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Command5.Image = My.Resources.Resources.RouteTo
        Me.BTN_Command5.Location = New System.Drawing.Point(154, 557)
        Me.BTN_Command5.Name = "BTN_Command5"
        Me.BTN_Command5.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Command5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Command5.TabIndex = 1873
        Me.BTN_Command5.TabStop = False
        '
        'BTN_Command6
        '
        Me.BTN_Command6.BackColor = System.Drawing.Color.Black
        Me.BTN_Command6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Command6.Image = My.Resources.Resources.RouteTo
        Me.BTN_Command6.Location = New System.Drawing.Point(153, 667)
        Me.BTN_Command6.Name = "BTN_Command6"
        Me.BTN_Command6.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Command6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Command6.TabIndex = 1874
        Me.BTN_Command6.TabStop = False
        '
        'BTN_Command7
        '
        Me.BTN_Command7.BackColor = System.Drawing.Color.Black
        Me.BTN_Command7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_Command7.Image = My.Resources.Resources.RouteTo
        Me.BTN_Command7.Location = New System.Drawing.Point(154, 777)
        Me.BTN_Command7.Name = "BTN_Command7"
        Me.BTN_Command7.Size = New System.Drawing.Size(30, 30)
        Me.BTN_Command7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_Command7.TabIndex = 1875
        Me.BTN_Command7.TabStop = False
        '
        'PIC_Scooping
        '
        Me.PIC_Scooping.BackColor = System.Drawing.Color.Black
        Me.PIC_Scooping.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC_Scooping.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIC_Scooping.Location = New System.Drawing.Point(120, 170)
        Me.PIC_Scooping.Name = "PIC_Scooping"
        Me.PIC_Scooping.Size = New System.Drawing.Size(30, 30)
        Me.PIC_Scooping.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC_Scooping.TabIndex = 1876
        Me.PIC_Scooping.TabStop = False
        '
        'SignalBio1
        '
        Me.SignalBio1.BackColor = System.Drawing.Color.Black
        Me.SignalBio1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SignalBio1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SignalBio1.Location = New System.Drawing.Point(5, 120)
        Me.SignalBio1.Name = "SignalBio1"
        Me.SignalBio1.Size = New System.Drawing.Size(20, 20)
        Me.SignalBio1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SignalBio1.TabIndex = 1877
        Me.SignalBio1.TabStop = False
        '
        'SignalBio2
        '
        Me.SignalBio2.BackColor = System.Drawing.Color.Black
        Me.SignalBio2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SignalBio2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SignalBio2.Location = New System.Drawing.Point(5, 230)
        Me.SignalBio2.Name = "SignalBio2"
        Me.SignalBio2.Size = New System.Drawing.Size(20, 20)
        Me.SignalBio2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SignalBio2.TabIndex = 1879
        Me.SignalBio2.TabStop = False
        '
        'SignalBio3
        '
        Me.SignalBio3.BackColor = System.Drawing.Color.Black
        Me.SignalBio3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SignalBio3.Cursor = System.Windows.Forms.Cursors.Default
        Me.SignalBio3.Location = New System.Drawing.Point(5, 340)
        Me.SignalBio3.Name = "SignalBio3"
        Me.SignalBio3.Size = New System.Drawing.Size(20, 20)
        Me.SignalBio3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SignalBio3.TabIndex = 1881
        Me.SignalBio3.TabStop = False
        '
        'SignalBio4
        '
        Me.SignalBio4.BackColor = System.Drawing.Color.Black
        Me.SignalBio4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SignalBio4.Cursor = System.Windows.Forms.Cursors.Default
        Me.SignalBio4.Location = New System.Drawing.Point(5, 450)
        Me.SignalBio4.Name = "SignalBio4"
        Me.SignalBio4.Size = New System.Drawing.Size(20, 20)
        Me.SignalBio4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SignalBio4.TabIndex = 1883
        Me.SignalBio4.TabStop = False
        '
        'SignalBio5
        '
        Me.SignalBio5.BackColor = System.Drawing.Color.Black
        Me.SignalBio5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SignalBio5.Cursor = System.Windows.Forms.Cursors.Default
        Me.SignalBio5.Location = New System.Drawing.Point(5, 560)
        Me.SignalBio5.Name = "SignalBio5"
        Me.SignalBio5.Size = New System.Drawing.Size(20, 20)
        Me.SignalBio5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SignalBio5.TabIndex = 1885
        Me.SignalBio5.TabStop = False
        '
        'SignalBio6
        '
        Me.SignalBio6.BackColor = System.Drawing.Color.Black
        Me.SignalBio6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SignalBio6.Cursor = System.Windows.Forms.Cursors.Default
        Me.SignalBio6.Location = New System.Drawing.Point(5, 670)
        Me.SignalBio6.Name = "SignalBio6"
        Me.SignalBio6.Size = New System.Drawing.Size(20, 20)
        Me.SignalBio6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SignalBio6.TabIndex = 1887
        Me.SignalBio6.TabStop = False
        '
        'SignalBio7
        '
        Me.SignalBio7.BackColor = System.Drawing.Color.Black
        Me.SignalBio7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SignalBio7.Cursor = System.Windows.Forms.Cursors.Default
        Me.SignalBio7.Location = New System.Drawing.Point(5, 780)
        Me.SignalBio7.Name = "SignalBio7"
        Me.SignalBio7.Size = New System.Drawing.Size(20, 20)
        Me.SignalBio7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SignalBio7.TabIndex = 1889
        Me.SignalBio7.TabStop = False
        '
        'Panel_Sum2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(196, 900)
        Me.Controls.Add(Me.BTN_Summary)
        Me.Controls.Add(Me.SignalBio7)
        Me.Controls.Add(Me.SignalBio6)
        Me.Controls.Add(Me.SignalBio5)
        Me.Controls.Add(Me.SignalBio4)
        Me.Controls.Add(Me.SignalBio3)
        Me.Controls.Add(Me.SignalBio2)
        Me.Controls.Add(Me.SignalBio1)
        Me.Controls.Add(Me.PIC_Scooping)
        Me.Controls.Add(Me.BTN_Command7)
        Me.Controls.Add(Me.BTN_Command6)
        Me.Controls.Add(Me.BTN_Command5)
        Me.Controls.Add(Me.BTN_Command4)
        Me.Controls.Add(Me.BTN_Command3)
        Me.Controls.Add(Me.BTN_Command2)
        Me.Controls.Add(Me.BTN_Command1)
        Me.Controls.Add(Me.Notes_Indicator)
        Me.Controls.Add(Me.Menu_Indicator)
        Me.Controls.Add(Me.BTN_Notes)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.Value_Obj6)
        Me.Controls.Add(Me.Value_Obj5)
        Me.Controls.Add(Me.Value_Obj7)
        Me.Controls.Add(Me.Value_Obj4)
        Me.Controls.Add(Me.Value_Obj3)
        Me.Controls.Add(Me.Value_Obj2)
        Me.Controls.Add(Me.Value_Obj1)
        Me.Controls.Add(Me.BTN_ScrollDown)
        Me.Controls.Add(Me.BTN_ScrollUp)
        Me.Controls.Add(Me.BTN_Locations)
        Me.Controls.Add(Me.BTN_Markets)
        Me.Controls.Add(Me.BTN_Bodies)
        Me.Controls.Add(Me.PIC_Obj7)
        Me.Controls.Add(Me.PIC_Obj6)
        Me.Controls.Add(Me.PIC_Obj5)
        Me.Controls.Add(Me.PIC_Obj4)
        Me.Controls.Add(Me.Bar4)
        Me.Controls.Add(Me.PIC_Obj3)
        Me.Controls.Add(Me.Bar3)
        Me.Controls.Add(Me.PIC_Obj2)
        Me.Controls.Add(Me.Bar2)
        Me.Controls.Add(Me.PIC_Obj1)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.Bar7)
        Me.Controls.Add(Me.Bar6)
        Me.Controls.Add(Me.Bar5)
        Me.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Sum2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = "196; 900"
        Me.Text = "Panel Summary"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        CType(Me.BTN_Notes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Hide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Control, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ScrollDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_ScrollUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Locations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Markets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Bodies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Obj7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Obj6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Obj5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Obj4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Obj3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Obj2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Obj1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_Command7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC_Scooping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignalBio1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignalBio2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignalBio3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignalBio4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignalBio5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignalBio6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SignalBio7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PIC_Obj1 As PictureBox
    Friend WithEvents BTN_Summary As Label
    Friend WithEvents Bar1 As Label
    Friend WithEvents PIC_Obj2 As PictureBox
    Friend WithEvents Bar2 As Label
    Friend WithEvents PIC_Obj3 As PictureBox
    Friend WithEvents Bar3 As Label
    Friend WithEvents PIC_Obj4 As PictureBox
    Friend WithEvents Bar4 As Label
    Friend WithEvents PIC_Obj5 As PictureBox
    Friend WithEvents Bar5 As Label
    Friend WithEvents PIC_Obj6 As PictureBox
    Friend WithEvents Bar6 As Label
    Friend WithEvents PIC_Obj7 As PictureBox
    Friend WithEvents Bar7 As Label
    Friend WithEvents BTN_Bodies As PictureBox
    Friend WithEvents BTN_Markets As PictureBox
    Friend WithEvents BTN_Locations As PictureBox
    Friend WithEvents BTN_ScrollUp As PictureBox
    Friend WithEvents BTN_ScrollDown As PictureBox
    Friend WithEvents Value_Obj1 As Label
    Friend WithEvents Value_Obj2 As Label
    Friend WithEvents Value_Obj3 As Label
    Friend WithEvents Value_Obj4 As Label
    Friend WithEvents Value_Obj7 As Label
    Friend WithEvents Value_Obj5 As Label
    Friend WithEvents Value_Obj6 As Label
    Friend WithEvents Panel_Info As Label
    Friend WithEvents BTN_Control As PictureBox
    Friend WithEvents BTN_Hide As PictureBox
    Friend WithEvents BTN_Notes As PictureBox
    Friend WithEvents Panel_Tooltip As ToolTip
    Friend WithEvents Menu_Indicator As Label
    Friend WithEvents Notes_Indicator As Label
    Friend WithEvents BTN_Command1 As PictureBox
    Friend WithEvents BTN_Command2 As PictureBox
    Friend WithEvents BTN_Command3 As PictureBox
    Friend WithEvents BTN_Command4 As PictureBox
    Friend WithEvents BTN_Command5 As PictureBox
    Friend WithEvents BTN_Command6 As PictureBox
    Friend WithEvents BTN_Command7 As PictureBox
    Friend WithEvents PIC_Scooping As PictureBox
    Friend WithEvents SignalBio1 As PictureBox
    Friend WithEvents SignalBio2 As PictureBox
    Friend WithEvents SignalBio3 As PictureBox
    Friend WithEvents SignalBio4 As PictureBox
    Friend WithEvents SignalBio5 As PictureBox
    Friend WithEvents SignalBio6 As PictureBox
    Friend WithEvents SignalBio7 As PictureBox
End Class
