Partial Class Panel_Missions
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Mission_Panel = New System.Windows.Forms.Panel()
        Me.MissDelete8 = New System.Windows.Forms.PictureBox()
        Me.MissDelete7 = New System.Windows.Forms.PictureBox()
        Me.MissDelete6 = New System.Windows.Forms.PictureBox()
        Me.MissDelete5 = New System.Windows.Forms.PictureBox()
        Me.MissDelete4 = New System.Windows.Forms.PictureBox()
        Me.MissDelete3 = New System.Windows.Forms.PictureBox()
        Me.MissDelete2 = New System.Windows.Forms.PictureBox()
        Me.MissDelete1 = New System.Windows.Forms.PictureBox()
        Me.MissInfo8 = New System.Windows.Forms.PictureBox()
        Me.MissInfo7 = New System.Windows.Forms.PictureBox()
        Me.MissInfo6 = New System.Windows.Forms.PictureBox()
        Me.MissInfo5 = New System.Windows.Forms.PictureBox()
        Me.MissInfo4 = New System.Windows.Forms.PictureBox()
        Me.MissInfo3 = New System.Windows.Forms.PictureBox()
        Me.MissInfo2 = New System.Windows.Forms.PictureBox()
        Me.MissInfo1 = New System.Windows.Forms.PictureBox()
        Me.MissDES8 = New System.Windows.Forms.PictureBox()
        Me.MissIcon8 = New System.Windows.Forms.PictureBox()
        Me.MissRep8 = New System.Windows.Forms.PictureBox()
        Me.MissInf8 = New System.Windows.Forms.PictureBox()
        Me.MissLoc8 = New System.Windows.Forms.Label()
        Me.MissName8 = New System.Windows.Forms.Label()
        Me.MissDist8 = New System.Windows.Forms.Label()
        Me.MissTime8 = New System.Windows.Forms.Label()
        Me.MissReward8 = New System.Windows.Forms.Label()
        Me.MissDES7 = New System.Windows.Forms.PictureBox()
        Me.MissDiv7 = New System.Windows.Forms.Label()
        Me.MissIcon7 = New System.Windows.Forms.PictureBox()
        Me.MissRep7 = New System.Windows.Forms.PictureBox()
        Me.MissInf7 = New System.Windows.Forms.PictureBox()
        Me.MissLoc7 = New System.Windows.Forms.Label()
        Me.MissName7 = New System.Windows.Forms.Label()
        Me.MissDist7 = New System.Windows.Forms.Label()
        Me.MissTime7 = New System.Windows.Forms.Label()
        Me.MissReward7 = New System.Windows.Forms.Label()
        Me.MissDES6 = New System.Windows.Forms.PictureBox()
        Me.MissDiv6 = New System.Windows.Forms.Label()
        Me.MissIcon6 = New System.Windows.Forms.PictureBox()
        Me.MissRep6 = New System.Windows.Forms.PictureBox()
        Me.MissInf6 = New System.Windows.Forms.PictureBox()
        Me.MissLoc6 = New System.Windows.Forms.Label()
        Me.MissName6 = New System.Windows.Forms.Label()
        Me.MissDist6 = New System.Windows.Forms.Label()
        Me.MissTime6 = New System.Windows.Forms.Label()
        Me.MissReward6 = New System.Windows.Forms.Label()
        Me.MissDES5 = New System.Windows.Forms.PictureBox()
        Me.MissDiv5 = New System.Windows.Forms.Label()
        Me.MissIcon5 = New System.Windows.Forms.PictureBox()
        Me.MissRep5 = New System.Windows.Forms.PictureBox()
        Me.MissInf5 = New System.Windows.Forms.PictureBox()
        Me.MissLoc5 = New System.Windows.Forms.Label()
        Me.MissName5 = New System.Windows.Forms.Label()
        Me.MissDist5 = New System.Windows.Forms.Label()
        Me.MissTime5 = New System.Windows.Forms.Label()
        Me.MissReward5 = New System.Windows.Forms.Label()
        Me.MissDES4 = New System.Windows.Forms.PictureBox()
        Me.MissDiv4 = New System.Windows.Forms.Label()
        Me.MissIcon4 = New System.Windows.Forms.PictureBox()
        Me.MissRep4 = New System.Windows.Forms.PictureBox()
        Me.MissInf4 = New System.Windows.Forms.PictureBox()
        Me.MissLoc4 = New System.Windows.Forms.Label()
        Me.MissName4 = New System.Windows.Forms.Label()
        Me.MissDist4 = New System.Windows.Forms.Label()
        Me.MissTime4 = New System.Windows.Forms.Label()
        Me.MissReward4 = New System.Windows.Forms.Label()
        Me.MissDES3 = New System.Windows.Forms.PictureBox()
        Me.MissDiv3 = New System.Windows.Forms.Label()
        Me.MissIcon3 = New System.Windows.Forms.PictureBox()
        Me.MissRep3 = New System.Windows.Forms.PictureBox()
        Me.MissInf3 = New System.Windows.Forms.PictureBox()
        Me.MissLoc3 = New System.Windows.Forms.Label()
        Me.MissName3 = New System.Windows.Forms.Label()
        Me.MissDist3 = New System.Windows.Forms.Label()
        Me.MissTime3 = New System.Windows.Forms.Label()
        Me.MissReward3 = New System.Windows.Forms.Label()
        Me.MissDES2 = New System.Windows.Forms.PictureBox()
        Me.MissDES1 = New System.Windows.Forms.PictureBox()
        Me.MissDiv2 = New System.Windows.Forms.Label()
        Me.MissIcon2 = New System.Windows.Forms.PictureBox()
        Me.MissRep2 = New System.Windows.Forms.PictureBox()
        Me.MissInf2 = New System.Windows.Forms.PictureBox()
        Me.MissLoc2 = New System.Windows.Forms.Label()
        Me.MissName2 = New System.Windows.Forms.Label()
        Me.MissDist2 = New System.Windows.Forms.Label()
        Me.MissTime2 = New System.Windows.Forms.Label()
        Me.MissReward2 = New System.Windows.Forms.Label()
        Me.MissDiv1 = New System.Windows.Forms.Label()
        Me.MissIcon1 = New System.Windows.Forms.PictureBox()
        Me.MissRep1 = New System.Windows.Forms.PictureBox()
        Me.SRT_Reward = New System.Windows.Forms.Label()
        Me.MissInf1 = New System.Windows.Forms.PictureBox()
        Me.SRT_Time = New System.Windows.Forms.Label()
        Me.MissLoc1 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.MissName1 = New System.Windows.Forms.Label()
        Me.SRT_Distance = New System.Windows.Forms.Label()
        Me.MissDist1 = New System.Windows.Forms.Label()
        Me.SRT_Type = New System.Windows.Forms.Label()
        Me.MissTime1 = New System.Windows.Forms.Label()
        Me.SRT_System = New System.Windows.Forms.Label()
        Me.SB_Missions = New System.Windows.Forms.VScrollBar()
        Me.MissReward1 = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.Panel_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.Mission_Panel.SuspendLayout()
        CType(Me.MissDelete8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDelete7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDelete6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDelete5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDelete4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDelete3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDelete2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDelete1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInfo8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInfo7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInfo6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInfo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInfo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInfo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDES8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissRep8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInf8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDES7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissRep7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInf7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDES6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissRep6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInf6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDES5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissRep5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInf5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDES4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissRep4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInf4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDES3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissRep3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInf3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDES2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissDES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissRep2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInf2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissIcon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissRep1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MissInf1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Mission_Panel
        '
        Me.Mission_Panel.BackColor = System.Drawing.Color.Black
        Me.Mission_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mission_Panel.Controls.Add(Me.MissDelete8)
        Me.Mission_Panel.Controls.Add(Me.MissDelete7)
        Me.Mission_Panel.Controls.Add(Me.MissDelete6)
        Me.Mission_Panel.Controls.Add(Me.MissDelete5)
        Me.Mission_Panel.Controls.Add(Me.MissDelete4)
        Me.Mission_Panel.Controls.Add(Me.MissDelete3)
        Me.Mission_Panel.Controls.Add(Me.MissDelete2)
        Me.Mission_Panel.Controls.Add(Me.MissDelete1)
        Me.Mission_Panel.Controls.Add(Me.MissInfo8)
        Me.Mission_Panel.Controls.Add(Me.MissInfo7)
        Me.Mission_Panel.Controls.Add(Me.MissInfo6)
        Me.Mission_Panel.Controls.Add(Me.MissInfo5)
        Me.Mission_Panel.Controls.Add(Me.MissInfo4)
        Me.Mission_Panel.Controls.Add(Me.MissInfo3)
        Me.Mission_Panel.Controls.Add(Me.MissInfo2)
        Me.Mission_Panel.Controls.Add(Me.MissInfo1)
        Me.Mission_Panel.Controls.Add(Me.MissDES8)
        Me.Mission_Panel.Controls.Add(Me.MissIcon8)
        Me.Mission_Panel.Controls.Add(Me.MissRep8)
        Me.Mission_Panel.Controls.Add(Me.MissInf8)
        Me.Mission_Panel.Controls.Add(Me.MissLoc8)
        Me.Mission_Panel.Controls.Add(Me.MissName8)
        Me.Mission_Panel.Controls.Add(Me.MissDist8)
        Me.Mission_Panel.Controls.Add(Me.MissTime8)
        Me.Mission_Panel.Controls.Add(Me.MissReward8)
        Me.Mission_Panel.Controls.Add(Me.MissDES7)
        Me.Mission_Panel.Controls.Add(Me.MissDiv7)
        Me.Mission_Panel.Controls.Add(Me.MissIcon7)
        Me.Mission_Panel.Controls.Add(Me.MissRep7)
        Me.Mission_Panel.Controls.Add(Me.MissInf7)
        Me.Mission_Panel.Controls.Add(Me.MissLoc7)
        Me.Mission_Panel.Controls.Add(Me.MissName7)
        Me.Mission_Panel.Controls.Add(Me.MissDist7)
        Me.Mission_Panel.Controls.Add(Me.MissTime7)
        Me.Mission_Panel.Controls.Add(Me.MissReward7)
        Me.Mission_Panel.Controls.Add(Me.MissDES6)
        Me.Mission_Panel.Controls.Add(Me.MissDiv6)
        Me.Mission_Panel.Controls.Add(Me.MissIcon6)
        Me.Mission_Panel.Controls.Add(Me.MissRep6)
        Me.Mission_Panel.Controls.Add(Me.MissInf6)
        Me.Mission_Panel.Controls.Add(Me.MissLoc6)
        Me.Mission_Panel.Controls.Add(Me.MissName6)
        Me.Mission_Panel.Controls.Add(Me.MissDist6)
        Me.Mission_Panel.Controls.Add(Me.MissTime6)
        Me.Mission_Panel.Controls.Add(Me.MissReward6)
        Me.Mission_Panel.Controls.Add(Me.MissDES5)
        Me.Mission_Panel.Controls.Add(Me.MissDiv5)
        Me.Mission_Panel.Controls.Add(Me.MissIcon5)
        Me.Mission_Panel.Controls.Add(Me.MissRep5)
        Me.Mission_Panel.Controls.Add(Me.MissInf5)
        Me.Mission_Panel.Controls.Add(Me.MissLoc5)
        Me.Mission_Panel.Controls.Add(Me.MissName5)
        Me.Mission_Panel.Controls.Add(Me.MissDist5)
        Me.Mission_Panel.Controls.Add(Me.MissTime5)
        Me.Mission_Panel.Controls.Add(Me.MissReward5)
        Me.Mission_Panel.Controls.Add(Me.MissDES4)
        Me.Mission_Panel.Controls.Add(Me.MissDiv4)
        Me.Mission_Panel.Controls.Add(Me.MissIcon4)
        Me.Mission_Panel.Controls.Add(Me.MissRep4)
        Me.Mission_Panel.Controls.Add(Me.MissInf4)
        Me.Mission_Panel.Controls.Add(Me.MissLoc4)
        Me.Mission_Panel.Controls.Add(Me.MissName4)
        Me.Mission_Panel.Controls.Add(Me.MissDist4)
        Me.Mission_Panel.Controls.Add(Me.MissTime4)
        Me.Mission_Panel.Controls.Add(Me.MissReward4)
        Me.Mission_Panel.Controls.Add(Me.MissDES3)
        Me.Mission_Panel.Controls.Add(Me.MissDiv3)
        Me.Mission_Panel.Controls.Add(Me.MissIcon3)
        Me.Mission_Panel.Controls.Add(Me.MissRep3)
        Me.Mission_Panel.Controls.Add(Me.MissInf3)
        Me.Mission_Panel.Controls.Add(Me.MissLoc3)
        Me.Mission_Panel.Controls.Add(Me.MissName3)
        Me.Mission_Panel.Controls.Add(Me.MissDist3)
        Me.Mission_Panel.Controls.Add(Me.MissTime3)
        Me.Mission_Panel.Controls.Add(Me.MissReward3)
        Me.Mission_Panel.Controls.Add(Me.MissDES2)
        Me.Mission_Panel.Controls.Add(Me.MissDES1)
        Me.Mission_Panel.Controls.Add(Me.MissDiv2)
        Me.Mission_Panel.Controls.Add(Me.MissIcon2)
        Me.Mission_Panel.Controls.Add(Me.MissRep2)
        Me.Mission_Panel.Controls.Add(Me.MissInf2)
        Me.Mission_Panel.Controls.Add(Me.MissLoc2)
        Me.Mission_Panel.Controls.Add(Me.MissName2)
        Me.Mission_Panel.Controls.Add(Me.MissDist2)
        Me.Mission_Panel.Controls.Add(Me.MissTime2)
        Me.Mission_Panel.Controls.Add(Me.MissReward2)
        Me.Mission_Panel.Controls.Add(Me.MissDiv1)
        Me.Mission_Panel.Controls.Add(Me.MissIcon1)
        Me.Mission_Panel.Controls.Add(Me.MissRep1)
        Me.Mission_Panel.Controls.Add(Me.SRT_Reward)
        Me.Mission_Panel.Controls.Add(Me.MissInf1)
        Me.Mission_Panel.Controls.Add(Me.SRT_Time)
        Me.Mission_Panel.Controls.Add(Me.MissLoc1)
        Me.Mission_Panel.Controls.Add(Me.Label118)
        Me.Mission_Panel.Controls.Add(Me.MissName1)
        Me.Mission_Panel.Controls.Add(Me.SRT_Distance)
        Me.Mission_Panel.Controls.Add(Me.MissDist1)
        Me.Mission_Panel.Controls.Add(Me.SRT_Type)
        Me.Mission_Panel.Controls.Add(Me.MissTime1)
        Me.Mission_Panel.Controls.Add(Me.SRT_System)
        Me.Mission_Panel.Controls.Add(Me.SB_Missions)
        Me.Mission_Panel.Controls.Add(Me.MissReward1)
        Me.Mission_Panel.Location = New System.Drawing.Point(0, 19)
        Me.Mission_Panel.Name = "Mission_Panel"
        Me.Mission_Panel.Size = New System.Drawing.Size(560, 784)
        Me.Mission_Panel.TabIndex = 1785
        '
        'MissDelete8
        '
        Me.MissDelete8.BackColor = System.Drawing.Color.Black
        Me.MissDelete8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDelete8.Location = New System.Drawing.Point(507, 695)
        Me.MissDelete8.Name = "MissDelete8"
        Me.MissDelete8.Size = New System.Drawing.Size(25, 25)
        Me.MissDelete8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDelete8.TabIndex = 2045
        Me.MissDelete8.TabStop = False
        '
        'MissDelete7
        '
        Me.MissDelete7.BackColor = System.Drawing.Color.Black
        Me.MissDelete7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDelete7.Location = New System.Drawing.Point(507, 601)
        Me.MissDelete7.Name = "MissDelete7"
        Me.MissDelete7.Size = New System.Drawing.Size(25, 25)
        Me.MissDelete7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDelete7.TabIndex = 2044
        Me.MissDelete7.TabStop = False
        '
        'MissDelete6
        '
        Me.MissDelete6.BackColor = System.Drawing.Color.Black
        Me.MissDelete6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDelete6.Location = New System.Drawing.Point(507, 507)
        Me.MissDelete6.Name = "MissDelete6"
        Me.MissDelete6.Size = New System.Drawing.Size(25, 25)
        Me.MissDelete6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDelete6.TabIndex = 2043
        Me.MissDelete6.TabStop = False
        '
        'MissDelete5
        '
        Me.MissDelete5.BackColor = System.Drawing.Color.Black
        Me.MissDelete5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDelete5.Location = New System.Drawing.Point(507, 413)
        Me.MissDelete5.Name = "MissDelete5"
        Me.MissDelete5.Size = New System.Drawing.Size(25, 25)
        Me.MissDelete5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDelete5.TabIndex = 2042
        Me.MissDelete5.TabStop = False
        '
        'MissDelete4
        '
        Me.MissDelete4.BackColor = System.Drawing.Color.Black
        Me.MissDelete4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDelete4.Location = New System.Drawing.Point(507, 319)
        Me.MissDelete4.Name = "MissDelete4"
        Me.MissDelete4.Size = New System.Drawing.Size(25, 25)
        Me.MissDelete4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDelete4.TabIndex = 2041
        Me.MissDelete4.TabStop = False
        '
        'MissDelete3
        '
        Me.MissDelete3.BackColor = System.Drawing.Color.Black
        Me.MissDelete3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDelete3.Location = New System.Drawing.Point(507, 225)
        Me.MissDelete3.Name = "MissDelete3"
        Me.MissDelete3.Size = New System.Drawing.Size(25, 25)
        Me.MissDelete3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDelete3.TabIndex = 2040
        Me.MissDelete3.TabStop = False
        '
        'MissDelete2
        '
        Me.MissDelete2.BackColor = System.Drawing.Color.Black
        Me.MissDelete2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDelete2.Location = New System.Drawing.Point(507, 131)
        Me.MissDelete2.Name = "MissDelete2"
        Me.MissDelete2.Size = New System.Drawing.Size(25, 25)
        Me.MissDelete2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDelete2.TabIndex = 2039
        Me.MissDelete2.TabStop = False
        '
        'MissDelete1
        '
        Me.MissDelete1.BackColor = System.Drawing.Color.Black
        Me.MissDelete1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDelete1.Location = New System.Drawing.Point(507, 37)
        Me.MissDelete1.Name = "MissDelete1"
        Me.MissDelete1.Size = New System.Drawing.Size(25, 25)
        Me.MissDelete1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDelete1.TabIndex = 2038
        Me.MissDelete1.TabStop = False
        '
        'MissInfo8
        '
        Me.MissInfo8.BackColor = System.Drawing.Color.Black
        Me.MissInfo8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissInfo8.Location = New System.Drawing.Point(507, 752)
        Me.MissInfo8.Name = "MissInfo8"
        Me.MissInfo8.Size = New System.Drawing.Size(25, 25)
        Me.MissInfo8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInfo8.TabIndex = 2037
        Me.MissInfo8.TabStop = False
        '
        'MissInfo7
        '
        Me.MissInfo7.BackColor = System.Drawing.Color.Black
        Me.MissInfo7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissInfo7.Location = New System.Drawing.Point(507, 658)
        Me.MissInfo7.Name = "MissInfo7"
        Me.MissInfo7.Size = New System.Drawing.Size(25, 25)
        Me.MissInfo7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInfo7.TabIndex = 2036
        Me.MissInfo7.TabStop = False
        '
        'MissInfo6
        '
        Me.MissInfo6.BackColor = System.Drawing.Color.Black
        Me.MissInfo6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissInfo6.Location = New System.Drawing.Point(507, 564)
        Me.MissInfo6.Name = "MissInfo6"
        Me.MissInfo6.Size = New System.Drawing.Size(25, 25)
        Me.MissInfo6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInfo6.TabIndex = 2035
        Me.MissInfo6.TabStop = False
        '
        'MissInfo5
        '
        Me.MissInfo5.BackColor = System.Drawing.Color.Black
        Me.MissInfo5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissInfo5.Location = New System.Drawing.Point(507, 470)
        Me.MissInfo5.Name = "MissInfo5"
        Me.MissInfo5.Size = New System.Drawing.Size(25, 25)
        Me.MissInfo5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInfo5.TabIndex = 2034
        Me.MissInfo5.TabStop = False
        '
        'MissInfo4
        '
        Me.MissInfo4.BackColor = System.Drawing.Color.Black
        Me.MissInfo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissInfo4.Location = New System.Drawing.Point(507, 376)
        Me.MissInfo4.Name = "MissInfo4"
        Me.MissInfo4.Size = New System.Drawing.Size(25, 25)
        Me.MissInfo4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInfo4.TabIndex = 2033
        Me.MissInfo4.TabStop = False
        '
        'MissInfo3
        '
        Me.MissInfo3.BackColor = System.Drawing.Color.Black
        Me.MissInfo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissInfo3.Location = New System.Drawing.Point(507, 282)
        Me.MissInfo3.Name = "MissInfo3"
        Me.MissInfo3.Size = New System.Drawing.Size(25, 25)
        Me.MissInfo3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInfo3.TabIndex = 2032
        Me.MissInfo3.TabStop = False
        '
        'MissInfo2
        '
        Me.MissInfo2.BackColor = System.Drawing.Color.Black
        Me.MissInfo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissInfo2.Location = New System.Drawing.Point(507, 188)
        Me.MissInfo2.Name = "MissInfo2"
        Me.MissInfo2.Size = New System.Drawing.Size(25, 25)
        Me.MissInfo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInfo2.TabIndex = 2031
        Me.MissInfo2.TabStop = False
        '
        'MissInfo1
        '
        Me.MissInfo1.BackColor = System.Drawing.Color.Black
        Me.MissInfo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissInfo1.Location = New System.Drawing.Point(507, 94)
        Me.MissInfo1.Name = "MissInfo1"
        Me.MissInfo1.Size = New System.Drawing.Size(25, 25)
        Me.MissInfo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInfo1.TabIndex = 2030
        Me.MissInfo1.TabStop = False
        '
        'MissDES8
        '
        Me.MissDES8.BackColor = System.Drawing.Color.Black
        Me.MissDES8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDES8.Location = New System.Drawing.Point(507, 724)
        Me.MissDES8.Name = "MissDES8"
        Me.MissDES8.Size = New System.Drawing.Size(25, 25)
        Me.MissDES8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDES8.TabIndex = 2029
        Me.MissDES8.TabStop = False
        '
        'MissIcon8
        '
        Me.MissIcon8.BackColor = System.Drawing.Color.Black
        Me.MissIcon8.Location = New System.Drawing.Point(6, 695)
        Me.MissIcon8.Name = "MissIcon8"
        Me.MissIcon8.Size = New System.Drawing.Size(50, 50)
        Me.MissIcon8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon8.TabIndex = 2020
        Me.MissIcon8.TabStop = False
        '
        'MissRep8
        '
        Me.MissRep8.BackColor = System.Drawing.Color.Black
        Me.MissRep8.Location = New System.Drawing.Point(32, 751)
        Me.MissRep8.Name = "MissRep8"
        Me.MissRep8.Size = New System.Drawing.Size(24, 24)
        Me.MissRep8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissRep8.TabIndex = 2026
        Me.MissRep8.TabStop = False
        '
        'MissInf8
        '
        Me.MissInf8.BackColor = System.Drawing.Color.Black
        Me.MissInf8.Location = New System.Drawing.Point(6, 751)
        Me.MissInf8.Name = "MissInf8"
        Me.MissInf8.Size = New System.Drawing.Size(24, 24)
        Me.MissInf8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInf8.TabIndex = 2025
        Me.MissInf8.TabStop = False
        '
        'MissLoc8
        '
        Me.MissLoc8.AutoEllipsis = True
        Me.MissLoc8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissLoc8.Location = New System.Drawing.Point(62, 727)
        Me.MissLoc8.Name = "MissLoc8"
        Me.MissLoc8.Size = New System.Drawing.Size(340, 24)
        Me.MissLoc8.TabIndex = 2021
        Me.MissLoc8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissName8
        '
        Me.MissName8.AutoEllipsis = True
        Me.MissName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName8.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName8.ForeColor = System.Drawing.Color.White
        Me.MissName8.Location = New System.Drawing.Point(62, 695)
        Me.MissName8.Name = "MissName8"
        Me.MissName8.Size = New System.Drawing.Size(440, 32)
        Me.MissName8.TabIndex = 2022
        Me.MissName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDist8
        '
        Me.MissDist8.AutoEllipsis = True
        Me.MissDist8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDist8.Location = New System.Drawing.Point(402, 727)
        Me.MissDist8.Name = "MissDist8"
        Me.MissDist8.Size = New System.Drawing.Size(100, 24)
        Me.MissDist8.TabIndex = 2024
        Me.MissDist8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissTime8
        '
        Me.MissTime8.AutoEllipsis = True
        Me.MissTime8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime8.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MissTime8.Location = New System.Drawing.Point(282, 751)
        Me.MissTime8.Name = "MissTime8"
        Me.MissTime8.Size = New System.Drawing.Size(220, 24)
        Me.MissTime8.TabIndex = 2023
        Me.MissTime8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissReward8
        '
        Me.MissReward8.AutoEllipsis = True
        Me.MissReward8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissReward8.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissReward8.ForeColor = System.Drawing.Color.Gold
        Me.MissReward8.Location = New System.Drawing.Point(62, 751)
        Me.MissReward8.Name = "MissReward8"
        Me.MissReward8.Size = New System.Drawing.Size(220, 24)
        Me.MissReward8.TabIndex = 2028
        Me.MissReward8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDES7
        '
        Me.MissDES7.BackColor = System.Drawing.Color.Black
        Me.MissDES7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDES7.Location = New System.Drawing.Point(507, 630)
        Me.MissDES7.Name = "MissDES7"
        Me.MissDES7.Size = New System.Drawing.Size(25, 25)
        Me.MissDES7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDES7.TabIndex = 2019
        Me.MissDES7.TabStop = False
        '
        'MissDiv7
        '
        Me.MissDiv7.AutoEllipsis = True
        Me.MissDiv7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDiv7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDiv7.ForeColor = System.Drawing.Color.Black
        Me.MissDiv7.Location = New System.Drawing.Point(3, 688)
        Me.MissDiv7.Name = "MissDiv7"
        Me.MissDiv7.Size = New System.Drawing.Size(532, 1)
        Me.MissDiv7.TabIndex = 2017
        Me.MissDiv7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissIcon7
        '
        Me.MissIcon7.BackColor = System.Drawing.Color.Black
        Me.MissIcon7.Location = New System.Drawing.Point(6, 601)
        Me.MissIcon7.Name = "MissIcon7"
        Me.MissIcon7.Size = New System.Drawing.Size(50, 50)
        Me.MissIcon7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon7.TabIndex = 2010
        Me.MissIcon7.TabStop = False
        '
        'MissRep7
        '
        Me.MissRep7.BackColor = System.Drawing.Color.Black
        Me.MissRep7.Location = New System.Drawing.Point(32, 657)
        Me.MissRep7.Name = "MissRep7"
        Me.MissRep7.Size = New System.Drawing.Size(24, 24)
        Me.MissRep7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissRep7.TabIndex = 2016
        Me.MissRep7.TabStop = False
        '
        'MissInf7
        '
        Me.MissInf7.BackColor = System.Drawing.Color.Black
        Me.MissInf7.Location = New System.Drawing.Point(6, 657)
        Me.MissInf7.Name = "MissInf7"
        Me.MissInf7.Size = New System.Drawing.Size(24, 24)
        Me.MissInf7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInf7.TabIndex = 2015
        Me.MissInf7.TabStop = False
        '
        'MissLoc7
        '
        Me.MissLoc7.AutoEllipsis = True
        Me.MissLoc7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissLoc7.Location = New System.Drawing.Point(62, 633)
        Me.MissLoc7.Name = "MissLoc7"
        Me.MissLoc7.Size = New System.Drawing.Size(340, 24)
        Me.MissLoc7.TabIndex = 2011
        Me.MissLoc7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissName7
        '
        Me.MissName7.AutoEllipsis = True
        Me.MissName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName7.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName7.ForeColor = System.Drawing.Color.White
        Me.MissName7.Location = New System.Drawing.Point(62, 601)
        Me.MissName7.Name = "MissName7"
        Me.MissName7.Size = New System.Drawing.Size(440, 32)
        Me.MissName7.TabIndex = 2012
        Me.MissName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDist7
        '
        Me.MissDist7.AutoEllipsis = True
        Me.MissDist7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDist7.Location = New System.Drawing.Point(402, 633)
        Me.MissDist7.Name = "MissDist7"
        Me.MissDist7.Size = New System.Drawing.Size(100, 24)
        Me.MissDist7.TabIndex = 2014
        Me.MissDist7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissTime7
        '
        Me.MissTime7.AutoEllipsis = True
        Me.MissTime7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime7.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MissTime7.Location = New System.Drawing.Point(282, 657)
        Me.MissTime7.Name = "MissTime7"
        Me.MissTime7.Size = New System.Drawing.Size(220, 24)
        Me.MissTime7.TabIndex = 2013
        Me.MissTime7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissReward7
        '
        Me.MissReward7.AutoEllipsis = True
        Me.MissReward7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissReward7.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissReward7.ForeColor = System.Drawing.Color.Gold
        Me.MissReward7.Location = New System.Drawing.Point(62, 657)
        Me.MissReward7.Name = "MissReward7"
        Me.MissReward7.Size = New System.Drawing.Size(220, 24)
        Me.MissReward7.TabIndex = 2018
        Me.MissReward7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDES6
        '
        Me.MissDES6.BackColor = System.Drawing.Color.Black
        Me.MissDES6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDES6.Location = New System.Drawing.Point(507, 536)
        Me.MissDES6.Name = "MissDES6"
        Me.MissDES6.Size = New System.Drawing.Size(25, 25)
        Me.MissDES6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDES6.TabIndex = 2009
        Me.MissDES6.TabStop = False
        '
        'MissDiv6
        '
        Me.MissDiv6.AutoEllipsis = True
        Me.MissDiv6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDiv6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDiv6.ForeColor = System.Drawing.Color.Black
        Me.MissDiv6.Location = New System.Drawing.Point(3, 594)
        Me.MissDiv6.Name = "MissDiv6"
        Me.MissDiv6.Size = New System.Drawing.Size(532, 1)
        Me.MissDiv6.TabIndex = 2007
        Me.MissDiv6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissIcon6
        '
        Me.MissIcon6.BackColor = System.Drawing.Color.Black
        Me.MissIcon6.Location = New System.Drawing.Point(6, 507)
        Me.MissIcon6.Name = "MissIcon6"
        Me.MissIcon6.Size = New System.Drawing.Size(50, 50)
        Me.MissIcon6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon6.TabIndex = 2000
        Me.MissIcon6.TabStop = False
        '
        'MissRep6
        '
        Me.MissRep6.BackColor = System.Drawing.Color.Black
        Me.MissRep6.Location = New System.Drawing.Point(32, 563)
        Me.MissRep6.Name = "MissRep6"
        Me.MissRep6.Size = New System.Drawing.Size(24, 24)
        Me.MissRep6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissRep6.TabIndex = 2006
        Me.MissRep6.TabStop = False
        '
        'MissInf6
        '
        Me.MissInf6.BackColor = System.Drawing.Color.Black
        Me.MissInf6.Location = New System.Drawing.Point(6, 563)
        Me.MissInf6.Name = "MissInf6"
        Me.MissInf6.Size = New System.Drawing.Size(24, 24)
        Me.MissInf6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInf6.TabIndex = 2005
        Me.MissInf6.TabStop = False
        '
        'MissLoc6
        '
        Me.MissLoc6.AutoEllipsis = True
        Me.MissLoc6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissLoc6.Location = New System.Drawing.Point(62, 539)
        Me.MissLoc6.Name = "MissLoc6"
        Me.MissLoc6.Size = New System.Drawing.Size(340, 24)
        Me.MissLoc6.TabIndex = 2001
        Me.MissLoc6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissName6
        '
        Me.MissName6.AutoEllipsis = True
        Me.MissName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName6.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName6.ForeColor = System.Drawing.Color.White
        Me.MissName6.Location = New System.Drawing.Point(62, 507)
        Me.MissName6.Name = "MissName6"
        Me.MissName6.Size = New System.Drawing.Size(440, 32)
        Me.MissName6.TabIndex = 2002
        Me.MissName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDist6
        '
        Me.MissDist6.AutoEllipsis = True
        Me.MissDist6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDist6.Location = New System.Drawing.Point(402, 539)
        Me.MissDist6.Name = "MissDist6"
        Me.MissDist6.Size = New System.Drawing.Size(100, 24)
        Me.MissDist6.TabIndex = 2004
        Me.MissDist6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissTime6
        '
        Me.MissTime6.AutoEllipsis = True
        Me.MissTime6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime6.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MissTime6.Location = New System.Drawing.Point(282, 563)
        Me.MissTime6.Name = "MissTime6"
        Me.MissTime6.Size = New System.Drawing.Size(220, 24)
        Me.MissTime6.TabIndex = 2003
        Me.MissTime6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissReward6
        '
        Me.MissReward6.AutoEllipsis = True
        Me.MissReward6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissReward6.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissReward6.ForeColor = System.Drawing.Color.Gold
        Me.MissReward6.Location = New System.Drawing.Point(62, 563)
        Me.MissReward6.Name = "MissReward6"
        Me.MissReward6.Size = New System.Drawing.Size(220, 24)
        Me.MissReward6.TabIndex = 2008
        Me.MissReward6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDES5
        '
        Me.MissDES5.BackColor = System.Drawing.Color.Black
        Me.MissDES5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDES5.Location = New System.Drawing.Point(507, 442)
        Me.MissDES5.Name = "MissDES5"
        Me.MissDES5.Size = New System.Drawing.Size(25, 25)
        Me.MissDES5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDES5.TabIndex = 1999
        Me.MissDES5.TabStop = False
        '
        'MissDiv5
        '
        Me.MissDiv5.AutoEllipsis = True
        Me.MissDiv5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDiv5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDiv5.ForeColor = System.Drawing.Color.Black
        Me.MissDiv5.Location = New System.Drawing.Point(3, 500)
        Me.MissDiv5.Name = "MissDiv5"
        Me.MissDiv5.Size = New System.Drawing.Size(532, 1)
        Me.MissDiv5.TabIndex = 1997
        Me.MissDiv5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissIcon5
        '
        Me.MissIcon5.BackColor = System.Drawing.Color.Black
        Me.MissIcon5.Location = New System.Drawing.Point(6, 413)
        Me.MissIcon5.Name = "MissIcon5"
        Me.MissIcon5.Size = New System.Drawing.Size(50, 50)
        Me.MissIcon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon5.TabIndex = 1990
        Me.MissIcon5.TabStop = False
        '
        'MissRep5
        '
        Me.MissRep5.BackColor = System.Drawing.Color.Black
        Me.MissRep5.Location = New System.Drawing.Point(32, 469)
        Me.MissRep5.Name = "MissRep5"
        Me.MissRep5.Size = New System.Drawing.Size(24, 24)
        Me.MissRep5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissRep5.TabIndex = 1996
        Me.MissRep5.TabStop = False
        '
        'MissInf5
        '
        Me.MissInf5.BackColor = System.Drawing.Color.Black
        Me.MissInf5.Location = New System.Drawing.Point(6, 469)
        Me.MissInf5.Name = "MissInf5"
        Me.MissInf5.Size = New System.Drawing.Size(24, 24)
        Me.MissInf5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInf5.TabIndex = 1995
        Me.MissInf5.TabStop = False
        '
        'MissLoc5
        '
        Me.MissLoc5.AutoEllipsis = True
        Me.MissLoc5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissLoc5.Location = New System.Drawing.Point(62, 445)
        Me.MissLoc5.Name = "MissLoc5"
        Me.MissLoc5.Size = New System.Drawing.Size(340, 24)
        Me.MissLoc5.TabIndex = 1991
        Me.MissLoc5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissName5
        '
        Me.MissName5.AutoEllipsis = True
        Me.MissName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName5.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName5.ForeColor = System.Drawing.Color.White
        Me.MissName5.Location = New System.Drawing.Point(62, 413)
        Me.MissName5.Name = "MissName5"
        Me.MissName5.Size = New System.Drawing.Size(440, 32)
        Me.MissName5.TabIndex = 1992
        Me.MissName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDist5
        '
        Me.MissDist5.AutoEllipsis = True
        Me.MissDist5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDist5.Location = New System.Drawing.Point(402, 445)
        Me.MissDist5.Name = "MissDist5"
        Me.MissDist5.Size = New System.Drawing.Size(100, 24)
        Me.MissDist5.TabIndex = 1994
        Me.MissDist5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissTime5
        '
        Me.MissTime5.AutoEllipsis = True
        Me.MissTime5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime5.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MissTime5.Location = New System.Drawing.Point(282, 469)
        Me.MissTime5.Name = "MissTime5"
        Me.MissTime5.Size = New System.Drawing.Size(220, 24)
        Me.MissTime5.TabIndex = 1993
        Me.MissTime5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissReward5
        '
        Me.MissReward5.AutoEllipsis = True
        Me.MissReward5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissReward5.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissReward5.ForeColor = System.Drawing.Color.Gold
        Me.MissReward5.Location = New System.Drawing.Point(62, 469)
        Me.MissReward5.Name = "MissReward5"
        Me.MissReward5.Size = New System.Drawing.Size(220, 24)
        Me.MissReward5.TabIndex = 1998
        Me.MissReward5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDES4
        '
        Me.MissDES4.BackColor = System.Drawing.Color.Black
        Me.MissDES4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDES4.Location = New System.Drawing.Point(507, 348)
        Me.MissDES4.Name = "MissDES4"
        Me.MissDES4.Size = New System.Drawing.Size(25, 25)
        Me.MissDES4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDES4.TabIndex = 1989
        Me.MissDES4.TabStop = False
        '
        'MissDiv4
        '
        Me.MissDiv4.AutoEllipsis = True
        Me.MissDiv4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDiv4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDiv4.ForeColor = System.Drawing.Color.Black
        Me.MissDiv4.Location = New System.Drawing.Point(3, 406)
        Me.MissDiv4.Name = "MissDiv4"
        Me.MissDiv4.Size = New System.Drawing.Size(532, 1)
        Me.MissDiv4.TabIndex = 1987
        Me.MissDiv4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissIcon4
        '
        Me.MissIcon4.BackColor = System.Drawing.Color.Black
        Me.MissIcon4.Location = New System.Drawing.Point(6, 319)
        Me.MissIcon4.Name = "MissIcon4"
        Me.MissIcon4.Size = New System.Drawing.Size(50, 50)
        Me.MissIcon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon4.TabIndex = 1980
        Me.MissIcon4.TabStop = False
        '
        'MissRep4
        '
        Me.MissRep4.BackColor = System.Drawing.Color.Black
        Me.MissRep4.Location = New System.Drawing.Point(32, 375)
        Me.MissRep4.Name = "MissRep4"
        Me.MissRep4.Size = New System.Drawing.Size(24, 24)
        Me.MissRep4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissRep4.TabIndex = 1986
        Me.MissRep4.TabStop = False
        '
        'MissInf4
        '
        Me.MissInf4.BackColor = System.Drawing.Color.Black
        Me.MissInf4.Location = New System.Drawing.Point(6, 375)
        Me.MissInf4.Name = "MissInf4"
        Me.MissInf4.Size = New System.Drawing.Size(24, 24)
        Me.MissInf4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInf4.TabIndex = 1985
        Me.MissInf4.TabStop = False
        '
        'MissLoc4
        '
        Me.MissLoc4.AutoEllipsis = True
        Me.MissLoc4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissLoc4.Location = New System.Drawing.Point(62, 351)
        Me.MissLoc4.Name = "MissLoc4"
        Me.MissLoc4.Size = New System.Drawing.Size(340, 24)
        Me.MissLoc4.TabIndex = 1981
        Me.MissLoc4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissName4
        '
        Me.MissName4.AutoEllipsis = True
        Me.MissName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName4.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName4.ForeColor = System.Drawing.Color.White
        Me.MissName4.Location = New System.Drawing.Point(62, 319)
        Me.MissName4.Name = "MissName4"
        Me.MissName4.Size = New System.Drawing.Size(440, 32)
        Me.MissName4.TabIndex = 1982
        Me.MissName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDist4
        '
        Me.MissDist4.AutoEllipsis = True
        Me.MissDist4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDist4.Location = New System.Drawing.Point(402, 351)
        Me.MissDist4.Name = "MissDist4"
        Me.MissDist4.Size = New System.Drawing.Size(100, 24)
        Me.MissDist4.TabIndex = 1984
        Me.MissDist4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissTime4
        '
        Me.MissTime4.AutoEllipsis = True
        Me.MissTime4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime4.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MissTime4.Location = New System.Drawing.Point(282, 375)
        Me.MissTime4.Name = "MissTime4"
        Me.MissTime4.Size = New System.Drawing.Size(220, 24)
        Me.MissTime4.TabIndex = 1983
        Me.MissTime4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissReward4
        '
        Me.MissReward4.AutoEllipsis = True
        Me.MissReward4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissReward4.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissReward4.ForeColor = System.Drawing.Color.Gold
        Me.MissReward4.Location = New System.Drawing.Point(62, 375)
        Me.MissReward4.Name = "MissReward4"
        Me.MissReward4.Size = New System.Drawing.Size(220, 24)
        Me.MissReward4.TabIndex = 1988
        Me.MissReward4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDES3
        '
        Me.MissDES3.BackColor = System.Drawing.Color.Black
        Me.MissDES3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDES3.Location = New System.Drawing.Point(507, 254)
        Me.MissDES3.Name = "MissDES3"
        Me.MissDES3.Size = New System.Drawing.Size(25, 25)
        Me.MissDES3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDES3.TabIndex = 1979
        Me.MissDES3.TabStop = False
        '
        'MissDiv3
        '
        Me.MissDiv3.AutoEllipsis = True
        Me.MissDiv3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDiv3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDiv3.ForeColor = System.Drawing.Color.Black
        Me.MissDiv3.Location = New System.Drawing.Point(3, 312)
        Me.MissDiv3.Name = "MissDiv3"
        Me.MissDiv3.Size = New System.Drawing.Size(532, 1)
        Me.MissDiv3.TabIndex = 1977
        Me.MissDiv3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissIcon3
        '
        Me.MissIcon3.BackColor = System.Drawing.Color.Black
        Me.MissIcon3.Location = New System.Drawing.Point(6, 225)
        Me.MissIcon3.Name = "MissIcon3"
        Me.MissIcon3.Size = New System.Drawing.Size(50, 50)
        Me.MissIcon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon3.TabIndex = 1970
        Me.MissIcon3.TabStop = False
        '
        'MissRep3
        '
        Me.MissRep3.BackColor = System.Drawing.Color.Black
        Me.MissRep3.Location = New System.Drawing.Point(32, 281)
        Me.MissRep3.Name = "MissRep3"
        Me.MissRep3.Size = New System.Drawing.Size(24, 24)
        Me.MissRep3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissRep3.TabIndex = 1976
        Me.MissRep3.TabStop = False
        '
        'MissInf3
        '
        Me.MissInf3.BackColor = System.Drawing.Color.Black
        Me.MissInf3.Location = New System.Drawing.Point(6, 281)
        Me.MissInf3.Name = "MissInf3"
        Me.MissInf3.Size = New System.Drawing.Size(24, 24)
        Me.MissInf3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInf3.TabIndex = 1975
        Me.MissInf3.TabStop = False
        '
        'MissLoc3
        '
        Me.MissLoc3.AutoEllipsis = True
        Me.MissLoc3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissLoc3.Location = New System.Drawing.Point(62, 257)
        Me.MissLoc3.Name = "MissLoc3"
        Me.MissLoc3.Size = New System.Drawing.Size(340, 24)
        Me.MissLoc3.TabIndex = 1971
        Me.MissLoc3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissName3
        '
        Me.MissName3.AutoEllipsis = True
        Me.MissName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName3.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName3.ForeColor = System.Drawing.Color.White
        Me.MissName3.Location = New System.Drawing.Point(62, 225)
        Me.MissName3.Name = "MissName3"
        Me.MissName3.Size = New System.Drawing.Size(440, 32)
        Me.MissName3.TabIndex = 1972
        Me.MissName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDist3
        '
        Me.MissDist3.AutoEllipsis = True
        Me.MissDist3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDist3.Location = New System.Drawing.Point(402, 257)
        Me.MissDist3.Name = "MissDist3"
        Me.MissDist3.Size = New System.Drawing.Size(100, 24)
        Me.MissDist3.TabIndex = 1974
        Me.MissDist3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissTime3
        '
        Me.MissTime3.AutoEllipsis = True
        Me.MissTime3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime3.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MissTime3.Location = New System.Drawing.Point(282, 281)
        Me.MissTime3.Name = "MissTime3"
        Me.MissTime3.Size = New System.Drawing.Size(220, 24)
        Me.MissTime3.TabIndex = 1973
        Me.MissTime3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissReward3
        '
        Me.MissReward3.AutoEllipsis = True
        Me.MissReward3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissReward3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissReward3.ForeColor = System.Drawing.Color.Gold
        Me.MissReward3.Location = New System.Drawing.Point(62, 281)
        Me.MissReward3.Name = "MissReward3"
        Me.MissReward3.Size = New System.Drawing.Size(220, 24)
        Me.MissReward3.TabIndex = 1978
        Me.MissReward3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDES2
        '
        Me.MissDES2.BackColor = System.Drawing.Color.Black
        Me.MissDES2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDES2.Location = New System.Drawing.Point(507, 160)
        Me.MissDES2.Name = "MissDES2"
        Me.MissDES2.Size = New System.Drawing.Size(25, 25)
        Me.MissDES2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDES2.TabIndex = 1969
        Me.MissDES2.TabStop = False
        '
        'MissDES1
        '
        Me.MissDES1.BackColor = System.Drawing.Color.Black
        Me.MissDES1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MissDES1.Location = New System.Drawing.Point(507, 66)
        Me.MissDES1.Name = "MissDES1"
        Me.MissDES1.Size = New System.Drawing.Size(25, 25)
        Me.MissDES1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissDES1.TabIndex = 1968
        Me.MissDES1.TabStop = False
        '
        'MissDiv2
        '
        Me.MissDiv2.AutoEllipsis = True
        Me.MissDiv2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDiv2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDiv2.ForeColor = System.Drawing.Color.Black
        Me.MissDiv2.Location = New System.Drawing.Point(3, 218)
        Me.MissDiv2.Name = "MissDiv2"
        Me.MissDiv2.Size = New System.Drawing.Size(532, 1)
        Me.MissDiv2.TabIndex = 1966
        Me.MissDiv2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissIcon2
        '
        Me.MissIcon2.BackColor = System.Drawing.Color.Black
        Me.MissIcon2.Location = New System.Drawing.Point(6, 131)
        Me.MissIcon2.Name = "MissIcon2"
        Me.MissIcon2.Size = New System.Drawing.Size(50, 50)
        Me.MissIcon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon2.TabIndex = 1959
        Me.MissIcon2.TabStop = False
        '
        'MissRep2
        '
        Me.MissRep2.BackColor = System.Drawing.Color.Black
        Me.MissRep2.Location = New System.Drawing.Point(32, 187)
        Me.MissRep2.Name = "MissRep2"
        Me.MissRep2.Size = New System.Drawing.Size(24, 24)
        Me.MissRep2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissRep2.TabIndex = 1965
        Me.MissRep2.TabStop = False
        '
        'MissInf2
        '
        Me.MissInf2.BackColor = System.Drawing.Color.Black
        Me.MissInf2.Location = New System.Drawing.Point(6, 187)
        Me.MissInf2.Name = "MissInf2"
        Me.MissInf2.Size = New System.Drawing.Size(24, 24)
        Me.MissInf2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInf2.TabIndex = 1964
        Me.MissInf2.TabStop = False
        '
        'MissLoc2
        '
        Me.MissLoc2.AutoEllipsis = True
        Me.MissLoc2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissLoc2.Location = New System.Drawing.Point(62, 163)
        Me.MissLoc2.Name = "MissLoc2"
        Me.MissLoc2.Size = New System.Drawing.Size(340, 24)
        Me.MissLoc2.TabIndex = 1960
        Me.MissLoc2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissName2
        '
        Me.MissName2.AutoEllipsis = True
        Me.MissName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName2.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName2.ForeColor = System.Drawing.Color.White
        Me.MissName2.Location = New System.Drawing.Point(62, 131)
        Me.MissName2.Name = "MissName2"
        Me.MissName2.Size = New System.Drawing.Size(440, 32)
        Me.MissName2.TabIndex = 1961
        Me.MissName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDist2
        '
        Me.MissDist2.AutoEllipsis = True
        Me.MissDist2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDist2.Location = New System.Drawing.Point(402, 163)
        Me.MissDist2.Name = "MissDist2"
        Me.MissDist2.Size = New System.Drawing.Size(100, 24)
        Me.MissDist2.TabIndex = 1963
        Me.MissDist2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissTime2
        '
        Me.MissTime2.AutoEllipsis = True
        Me.MissTime2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime2.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MissTime2.Location = New System.Drawing.Point(282, 187)
        Me.MissTime2.Name = "MissTime2"
        Me.MissTime2.Size = New System.Drawing.Size(220, 24)
        Me.MissTime2.TabIndex = 1962
        Me.MissTime2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MissReward2
        '
        Me.MissReward2.AutoEllipsis = True
        Me.MissReward2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissReward2.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissReward2.ForeColor = System.Drawing.Color.Gold
        Me.MissReward2.Location = New System.Drawing.Point(62, 187)
        Me.MissReward2.Name = "MissReward2"
        Me.MissReward2.Size = New System.Drawing.Size(220, 24)
        Me.MissReward2.TabIndex = 1967
        Me.MissReward2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MissDiv1
        '
        Me.MissDiv1.AutoEllipsis = True
        Me.MissDiv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDiv1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDiv1.ForeColor = System.Drawing.Color.Black
        Me.MissDiv1.Location = New System.Drawing.Point(3, 124)
        Me.MissDiv1.Name = "MissDiv1"
        Me.MissDiv1.Size = New System.Drawing.Size(532, 1)
        Me.MissDiv1.TabIndex = 1957
        Me.MissDiv1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissIcon1
        '
        Me.MissIcon1.BackColor = System.Drawing.Color.Black
        Me.MissIcon1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MissIcon1.Location = New System.Drawing.Point(6, 37)
        Me.MissIcon1.Name = "MissIcon1"
        Me.MissIcon1.Size = New System.Drawing.Size(50, 50)
        Me.MissIcon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissIcon1.TabIndex = 1785
        Me.MissIcon1.TabStop = False
        '
        'MissRep1
        '
        Me.MissRep1.BackColor = System.Drawing.Color.Black
        Me.MissRep1.Location = New System.Drawing.Point(32, 93)
        Me.MissRep1.Name = "MissRep1"
        Me.MissRep1.Size = New System.Drawing.Size(24, 24)
        Me.MissRep1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissRep1.TabIndex = 1917
        Me.MissRep1.TabStop = False
        '
        'SRT_Reward
        '
        Me.SRT_Reward.AutoEllipsis = True
        Me.SRT_Reward.BackColor = System.Drawing.Color.Black
        Me.SRT_Reward.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Reward.ForeColor = System.Drawing.Color.White
        Me.SRT_Reward.Location = New System.Drawing.Point(325, 10)
        Me.SRT_Reward.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Reward.Name = "SRT_Reward"
        Me.SRT_Reward.Size = New System.Drawing.Size(107, 20)
        Me.SRT_Reward.TabIndex = 1956
        Me.SRT_Reward.Text = "REWARD"
        Me.SRT_Reward.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissInf1
        '
        Me.MissInf1.BackColor = System.Drawing.Color.Black
        Me.MissInf1.Location = New System.Drawing.Point(6, 93)
        Me.MissInf1.Name = "MissInf1"
        Me.MissInf1.Size = New System.Drawing.Size(24, 24)
        Me.MissInf1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MissInf1.TabIndex = 1916
        Me.MissInf1.TabStop = False
        '
        'SRT_Time
        '
        Me.SRT_Time.AutoEllipsis = True
        Me.SRT_Time.BackColor = System.Drawing.Color.Black
        Me.SRT_Time.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Time.ForeColor = System.Drawing.Color.White
        Me.SRT_Time.Location = New System.Drawing.Point(432, 10)
        Me.SRT_Time.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Time.Name = "SRT_Time"
        Me.SRT_Time.Size = New System.Drawing.Size(104, 20)
        Me.SRT_Time.TabIndex = 1895
        Me.SRT_Time.Text = "TIME LEFT"
        Me.SRT_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissLoc1
        '
        Me.MissLoc1.AutoEllipsis = True
        Me.MissLoc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissLoc1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissLoc1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissLoc1.Location = New System.Drawing.Point(62, 69)
        Me.MissLoc1.Name = "MissLoc1"
        Me.MissLoc1.Size = New System.Drawing.Size(340, 24)
        Me.MissLoc1.TabIndex = 1785
        Me.MissLoc1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label118.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(4, 30)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(532, 1)
        Me.Label118.TabIndex = 1892
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissName1
        '
        Me.MissName1.AutoEllipsis = True
        Me.MissName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissName1.Font = New System.Drawing.Font("Sintony", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissName1.ForeColor = System.Drawing.Color.White
        Me.MissName1.Location = New System.Drawing.Point(62, 37)
        Me.MissName1.Name = "MissName1"
        Me.MissName1.Size = New System.Drawing.Size(440, 32)
        Me.MissName1.TabIndex = 1786
        Me.MissName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SRT_Distance
        '
        Me.SRT_Distance.AutoEllipsis = True
        Me.SRT_Distance.BackColor = System.Drawing.Color.Black
        Me.SRT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Distance.ForeColor = System.Drawing.Color.White
        Me.SRT_Distance.Location = New System.Drawing.Point(218, 10)
        Me.SRT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Distance.Name = "SRT_Distance"
        Me.SRT_Distance.Size = New System.Drawing.Size(107, 20)
        Me.SRT_Distance.TabIndex = 1894
        Me.SRT_Distance.Text = "DISTANCE"
        Me.SRT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissDist1
        '
        Me.MissDist1.AutoEllipsis = True
        Me.MissDist1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissDist1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissDist1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MissDist1.Location = New System.Drawing.Point(402, 69)
        Me.MissDist1.Name = "MissDist1"
        Me.MissDist1.Size = New System.Drawing.Size(100, 24)
        Me.MissDist1.TabIndex = 1788
        Me.MissDist1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SRT_Type
        '
        Me.SRT_Type.AutoEllipsis = True
        Me.SRT_Type.BackColor = System.Drawing.Color.Black
        Me.SRT_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Type.ForeColor = System.Drawing.Color.White
        Me.SRT_Type.Location = New System.Drawing.Point(111, 10)
        Me.SRT_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Type.Name = "SRT_Type"
        Me.SRT_Type.Size = New System.Drawing.Size(107, 20)
        Me.SRT_Type.TabIndex = 1893
        Me.SRT_Type.Text = "TYPE"
        Me.SRT_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MissTime1
        '
        Me.MissTime1.AutoEllipsis = True
        Me.MissTime1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissTime1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissTime1.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.MissTime1.Location = New System.Drawing.Point(282, 93)
        Me.MissTime1.Name = "MissTime1"
        Me.MissTime1.Size = New System.Drawing.Size(220, 24)
        Me.MissTime1.TabIndex = 1787
        Me.MissTime1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SRT_System
        '
        Me.SRT_System.AutoEllipsis = True
        Me.SRT_System.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SRT_System.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_System.ForeColor = System.Drawing.Color.Black
        Me.SRT_System.Location = New System.Drawing.Point(4, 10)
        Me.SRT_System.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_System.Name = "SRT_System"
        Me.SRT_System.Size = New System.Drawing.Size(107, 20)
        Me.SRT_System.TabIndex = 1891
        Me.SRT_System.Text = "LOCATION"
        Me.SRT_System.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_Missions
        '
        Me.SB_Missions.LargeChange = 1
        Me.SB_Missions.Location = New System.Drawing.Point(540, 34)
        Me.SB_Missions.Name = "SB_Missions"
        Me.SB_Missions.Size = New System.Drawing.Size(14, 744)
        Me.SB_Missions.TabIndex = 0
        '
        'MissReward1
        '
        Me.MissReward1.AutoEllipsis = True
        Me.MissReward1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.MissReward1.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MissReward1.ForeColor = System.Drawing.Color.Gold
        Me.MissReward1.Location = New System.Drawing.Point(62, 93)
        Me.MissReward1.Name = "MissReward1"
        Me.MissReward1.Size = New System.Drawing.Size(220, 24)
        Me.MissReward1.TabIndex = 1958
        Me.MissReward1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Info
        '
        Me.Panel_Info.AutoEllipsis = True
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(200, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(160, 19)
        Me.Panel_Info.TabIndex = 1871
        Me.Panel_Info.Text = "MISSIONS"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(440, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(120, 19)
        Me.BTN_Hide.TabIndex = 1874
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.BTN_Control.Size = New System.Drawing.Size(120, 19)
        Me.BTN_Control.TabIndex = 1875
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Missions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(560, 803)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.Mission_Panel)
        Me.Controls.Add(Me.Panel_Info)
        Me.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Panel_Missions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "560; 803"
        Me.Text = "Panel Missions"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.Mission_Panel.ResumeLayout(False)
        CType(Me.MissDelete8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDelete7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDelete6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDelete5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDelete4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDelete3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDelete2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDelete1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInfo8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInfo7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInfo6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInfo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInfo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInfo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDES8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissRep8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInf8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDES7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissRep7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInf7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDES6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissRep6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInf6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDES5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissRep5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInf5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDES4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissRep4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInf4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDES3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissRep3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInf3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDES2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissDES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissRep2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInf2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissIcon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissRep1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MissInf1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
