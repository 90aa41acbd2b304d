Partial Class Panel_Factions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.BTN_Control = New System.Windows.Forms.Label()
        Me.Panel_Info = New System.Windows.Forms.Label()
        Me.BTN_Hide = New System.Windows.Forms.Label()
        Me.TXT_FactionsTracking = New System.Windows.Forms.Label()
        Me.BTN_Factions = New System.Windows.Forms.Label()
        Me.BTN_Faction = New System.Windows.Forms.Label()
        Me.BTN_Faction_Selected_WD3 = New System.Windows.Forms.Label()
        Me.BTN_Current = New System.Windows.Forms.Label()
        Me.BTN_AllFactions = New System.Windows.Forms.Label()
        Me.BTN_History = New System.Windows.Forms.Label()
        Me.BTN_Notes = New System.Windows.Forms.Label()
        Me.LB_Faction = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT_SystemSummary = New System.Windows.Forms.Label()
        Me.Info1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FRM_SSD = New System.Windows.Forms.GroupBox()
        Me.SSD_TXT_StarSystemName = New System.Windows.Forms.Label()
        Me.SSD_PIC_Star = New System.Windows.Forms.PictureBox()
        Me.SSD_PIC_Allegiance = New System.Windows.Forms.PictureBox()
        Me.SSD_TXT_StarClass = New System.Windows.Forms.Label()
        Me.SSD_Value_StarClass = New System.Windows.Forms.Label()
        Me.SSD_TXT_SOK = New System.Windows.Forms.Label()
        Me.SSD_Value_SOK = New System.Windows.Forms.Label()
        Me.SSD_TXT_NoVisits = New System.Windows.Forms.Label()
        Me.SSD_Value_Visits = New System.Windows.Forms.Label()
        Me.SSD_TXT_Scoopable = New System.Windows.Forms.Label()
        Me.SSD_Value_Scoopable = New System.Windows.Forms.Label()
        Me.SSD_TXT_LVisit = New System.Windows.Forms.Label()
        Me.SSD_Value_LVisit = New System.Windows.Forms.Label()
        Me.SSD_TXT_Population = New System.Windows.Forms.Label()
        Me.SSD_Value_Population = New System.Windows.Forms.Label()
        Me.SSD_TXT_SystemAllegiance = New System.Windows.Forms.Label()
        Me.SSD_Value_SystemAllegiance = New System.Windows.Forms.Label()
        Me.SSD_TXT_SystemGov = New System.Windows.Forms.Label()
        Me.SSD_Value_SystemGov = New System.Windows.Forms.Label()
        Me.SSD_TXT_SystemEco = New System.Windows.Forms.Label()
        Me.SSD_Value_SystemEco = New System.Windows.Forms.Label()
        Me.SSD_TXT_SystemFaction = New System.Windows.Forms.Label()
        Me.SSD_Value_SystemFaction = New System.Windows.Forms.Label()
        Me.SSD_TXT_SystemFState = New System.Windows.Forms.Label()
        Me.SSD_Value_SystemFState = New System.Windows.Forms.Label()
        Me.SSD_TXT_SystemSec = New System.Windows.Forms.Label()
        Me.SSD_Value_SystemSec = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.SSD_Value_Coordinates = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.FRM_SSD_Notes = New System.Windows.Forms.GroupBox()
        Me.SSD_Head_Notes = New System.Windows.Forms.Label()
        Me.SSD_Notebox = New System.Windows.Forms.TextBox()
        Me.SSD_BTN_SSNSave = New System.Windows.Forms.Label()
        Me.FRM_StarSystems = New System.Windows.Forms.GroupBox()
        Me.SRT_SS_Name = New System.Windows.Forms.Label()
        Me.SRT_SS_Influence = New System.Windows.Forms.Label()
        Me.SRT_SS_Rank = New System.Windows.Forms.Label()
        Me.SRT_SS_State = New System.Windows.Forms.Label()
        Me.SRT_SS_Population = New System.Windows.Forms.Label()
        Me.SRT_SS_Update = New System.Windows.Forms.Label()
        Me.Star1 = New System.Windows.Forms.Label()
        Me.SS_Influence1 = New System.Windows.Forms.Label()
        Me.Rank1 = New System.Windows.Forms.Label()
        Me.SS_State1 = New System.Windows.Forms.Label()
        Me.Pop1 = New System.Windows.Forms.Label()
        Me.Update1 = New System.Windows.Forms.Label()
        Me.Star2 = New System.Windows.Forms.Label()
        Me.SS_Influence2 = New System.Windows.Forms.Label()
        Me.Rank2 = New System.Windows.Forms.Label()
        Me.SS_State2 = New System.Windows.Forms.Label()
        Me.Pop2 = New System.Windows.Forms.Label()
        Me.Update2 = New System.Windows.Forms.Label()
        Me.Star3 = New System.Windows.Forms.Label()
        Me.SS_Influence3 = New System.Windows.Forms.Label()
        Me.Rank3 = New System.Windows.Forms.Label()
        Me.SS_State3 = New System.Windows.Forms.Label()
        Me.Pop3 = New System.Windows.Forms.Label()
        Me.Update3 = New System.Windows.Forms.Label()
        Me.Star4 = New System.Windows.Forms.Label()
        Me.SS_Influence4 = New System.Windows.Forms.Label()
        Me.Rank4 = New System.Windows.Forms.Label()
        Me.SS_State4 = New System.Windows.Forms.Label()
        Me.Pop4 = New System.Windows.Forms.Label()
        Me.Update4 = New System.Windows.Forms.Label()
        Me.Star5 = New System.Windows.Forms.Label()
        Me.SS_Influence5 = New System.Windows.Forms.Label()
        Me.Rank5 = New System.Windows.Forms.Label()
        Me.SS_State5 = New System.Windows.Forms.Label()
        Me.Pop5 = New System.Windows.Forms.Label()
        Me.Update5 = New System.Windows.Forms.Label()
        Me.Star6 = New System.Windows.Forms.Label()
        Me.SS_Influence6 = New System.Windows.Forms.Label()
        Me.Rank6 = New System.Windows.Forms.Label()
        Me.SS_State6 = New System.Windows.Forms.Label()
        Me.Pop6 = New System.Windows.Forms.Label()
        Me.Update6 = New System.Windows.Forms.Label()
        Me.Star7 = New System.Windows.Forms.Label()
        Me.SS_Influence7 = New System.Windows.Forms.Label()
        Me.Rank7 = New System.Windows.Forms.Label()
        Me.SS_State7 = New System.Windows.Forms.Label()
        Me.Pop7 = New System.Windows.Forms.Label()
        Me.Update7 = New System.Windows.Forms.Label()
        Me.Star8 = New System.Windows.Forms.Label()
        Me.SS_Influence8 = New System.Windows.Forms.Label()
        Me.Rank8 = New System.Windows.Forms.Label()
        Me.SS_State8 = New System.Windows.Forms.Label()
        Me.Pop8 = New System.Windows.Forms.Label()
        Me.Update8 = New System.Windows.Forms.Label()
        Me.Star9 = New System.Windows.Forms.Label()
        Me.SS_Influence9 = New System.Windows.Forms.Label()
        Me.Rank9 = New System.Windows.Forms.Label()
        Me.SS_State9 = New System.Windows.Forms.Label()
        Me.Pop9 = New System.Windows.Forms.Label()
        Me.Update9 = New System.Windows.Forms.Label()
        Me.Star10 = New System.Windows.Forms.Label()
        Me.SS_Influence10 = New System.Windows.Forms.Label()
        Me.Rank10 = New System.Windows.Forms.Label()
        Me.SS_State10 = New System.Windows.Forms.Label()
        Me.Pop10 = New System.Windows.Forms.Label()
        Me.Update10 = New System.Windows.Forms.Label()
        Me.SB_StarSystems = New System.Windows.Forms.VScrollBar()
        Me.Systems_Row_Highlight = New System.Windows.Forms.Label()
        Me.BTN_7Days = New System.Windows.Forms.Label()
        Me.BTN_14Days = New System.Windows.Forms.Label()
        Me.BTN_28Days = New System.Windows.Forms.Label()
        Me.Info2 = New System.Windows.Forms.PictureBox()
        Me.TXT_FactionSummary = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FRM_Factions = New System.Windows.Forms.GroupBox()
        Me.FactionChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.SRT_Fac_Name = New System.Windows.Forms.Label()
        Me.SRT_Fac_Influence = New System.Windows.Forms.Label()
        Me.SRT_Fac_State = New System.Windows.Forms.Label()
        Me.SRT_Fac_Gov = New System.Windows.Forms.Label()
        Me.SRT_Fac_Allegiance = New System.Windows.Forms.Label()
        Me.BTN_AddFaction = New System.Windows.Forms.PictureBox()
        Me.TR_Select1 = New System.Windows.Forms.Label()
        Me.Faction1 = New System.Windows.Forms.Label()
        Me.Influence1 = New System.Windows.Forms.Label()
        Me.Progress1_WD3 = New System.Windows.Forms.Label()
        Me.State1 = New System.Windows.Forms.Label()
        Me.Gov1 = New System.Windows.Forms.Label()
        Me.All1 = New System.Windows.Forms.Label()
        Me.TR_Select2 = New System.Windows.Forms.Label()
        Me.Faction2 = New System.Windows.Forms.Label()
        Me.Influence2 = New System.Windows.Forms.Label()
        Me.Progress2_WD3 = New System.Windows.Forms.Label()
        Me.State2 = New System.Windows.Forms.Label()
        Me.Gov2 = New System.Windows.Forms.Label()
        Me.All2 = New System.Windows.Forms.Label()
        Me.TR_Select3 = New System.Windows.Forms.Label()
        Me.Faction3 = New System.Windows.Forms.Label()
        Me.Influence3 = New System.Windows.Forms.Label()
        Me.Progress3_WD3 = New System.Windows.Forms.Label()
        Me.State3 = New System.Windows.Forms.Label()
        Me.Gov3 = New System.Windows.Forms.Label()
        Me.All3 = New System.Windows.Forms.Label()
        Me.TR_Select4 = New System.Windows.Forms.Label()
        Me.Faction4 = New System.Windows.Forms.Label()
        Me.Influence4 = New System.Windows.Forms.Label()
        Me.Progress4_WD3 = New System.Windows.Forms.Label()
        Me.State4 = New System.Windows.Forms.Label()
        Me.Gov4 = New System.Windows.Forms.Label()
        Me.All4 = New System.Windows.Forms.Label()
        Me.TR_Select5 = New System.Windows.Forms.Label()
        Me.Faction5 = New System.Windows.Forms.Label()
        Me.Influence5 = New System.Windows.Forms.Label()
        Me.Progress5_WD3 = New System.Windows.Forms.Label()
        Me.State5 = New System.Windows.Forms.Label()
        Me.Gov5 = New System.Windows.Forms.Label()
        Me.All5 = New System.Windows.Forms.Label()
        Me.TR_Select6 = New System.Windows.Forms.Label()
        Me.Faction6 = New System.Windows.Forms.Label()
        Me.Influence6 = New System.Windows.Forms.Label()
        Me.Progress6_WD3 = New System.Windows.Forms.Label()
        Me.State6 = New System.Windows.Forms.Label()
        Me.Gov6 = New System.Windows.Forms.Label()
        Me.All6 = New System.Windows.Forms.Label()
        Me.TR_Select7 = New System.Windows.Forms.Label()
        Me.Faction7 = New System.Windows.Forms.Label()
        Me.Influence7 = New System.Windows.Forms.Label()
        Me.Progress7_WD3 = New System.Windows.Forms.Label()
        Me.State7 = New System.Windows.Forms.Label()
        Me.Gov7 = New System.Windows.Forms.Label()
        Me.All7 = New System.Windows.Forms.Label()
        Me.TR_Select8 = New System.Windows.Forms.Label()
        Me.Faction8 = New System.Windows.Forms.Label()
        Me.Influence8 = New System.Windows.Forms.Label()
        Me.Progress8_WD3 = New System.Windows.Forms.Label()
        Me.State8 = New System.Windows.Forms.Label()
        Me.Gov8 = New System.Windows.Forms.Label()
        Me.All8 = New System.Windows.Forms.Label()
        Me.TR_Select9 = New System.Windows.Forms.Label()
        Me.Faction9 = New System.Windows.Forms.Label()
        Me.Influence9 = New System.Windows.Forms.Label()
        Me.Progress9_WD3 = New System.Windows.Forms.Label()
        Me.State9 = New System.Windows.Forms.Label()
        Me.Gov9 = New System.Windows.Forms.Label()
        Me.All9 = New System.Windows.Forms.Label()
        Me.TR_Select10 = New System.Windows.Forms.Label()
        Me.Faction10 = New System.Windows.Forms.Label()
        Me.Influence10 = New System.Windows.Forms.Label()
        Me.Progress10_WD3 = New System.Windows.Forms.Label()
        Me.State10 = New System.Windows.Forms.Label()
        Me.Gov10 = New System.Windows.Forms.Label()
        Me.All10 = New System.Windows.Forms.Label()
        Me.SB_Factions = New System.Windows.Forms.VScrollBar()
        Me.Faction_Row_Highlight = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_Data = New System.Windows.Forms.TextBox()
        Me.SS_LB_Data = New System.Windows.Forms.ListBox()
        Me.WaitForCalc = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Options_Border = New System.Windows.Forms.Label()
        Me.FRM_SSD.SuspendLayout()
        Me.FRM_SSD_Notes.SuspendLayout()
        Me.FRM_StarSystems.SuspendLayout()
        Me.FRM_Factions.SuspendLayout()
        CType(Me.Info1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Star, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSD_PIC_Allegiance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Info2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTN_AddFaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTN_Control
        '
        Me.BTN_Control.AutoEllipsis = True
        Me.BTN_Control.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Control.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Control.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Control.ForeColor = System.Drawing.Color.Black
        Me.BTN_Control.Location = New System.Drawing.Point(0, 0)
        Me.BTN_Control.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Control.Name = "BTN_Control"
        Me.BTN_Control.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Control.TabIndex = 1
        Me.BTN_Control.Text = "CONTROL"
        Me.BTN_Control.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Info
        '
        Me.Panel_Info.AutoEllipsis = True
        Me.Panel_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel_Info.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_Info.ForeColor = System.Drawing.Color.Black
        Me.Panel_Info.Location = New System.Drawing.Point(386, 0)
        Me.Panel_Info.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel_Info.Name = "Panel_Info"
        Me.Panel_Info.Size = New System.Drawing.Size(228, 19)
        Me.Panel_Info.TabIndex = 2
        Me.Panel_Info.Text = "FACTIONS"
        Me.Panel_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Hide
        '
        Me.BTN_Hide.AutoEllipsis = True
        Me.BTN_Hide.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Hide.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Hide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Hide.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Hide.ForeColor = System.Drawing.Color.Black
        Me.BTN_Hide.Location = New System.Drawing.Point(883, 0)
        Me.BTN_Hide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Hide.Name = "BTN_Hide"
        Me.BTN_Hide.Size = New System.Drawing.Size(117, 19)
        Me.BTN_Hide.TabIndex = 3
        Me.BTN_Hide.Text = "HIDE"
        Me.BTN_Hide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_FactionsTracking
        '
        Me.TXT_FactionsTracking.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FactionsTracking.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FactionsTracking.ForeColor = System.Drawing.Color.Black
        Me.TXT_FactionsTracking.Location = New System.Drawing.Point(6, 25)
        Me.TXT_FactionsTracking.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FactionsTracking.Name = "TXT_FactionsTracking"
        Me.TXT_FactionsTracking.Size = New System.Drawing.Size(988, 22)
        Me.TXT_FactionsTracking.TabIndex = 4
        Me.TXT_FactionsTracking.Text = "FACTION MONITORING"
        Me.TXT_FactionsTracking.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTN_Factions
        '
        Me.BTN_Factions.AutoEllipsis = True
        Me.BTN_Factions.BackColor = System.Drawing.Color.Black
        Me.BTN_Factions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Factions.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Factions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Factions.Location = New System.Drawing.Point(6, 51)
        Me.BTN_Factions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Factions.Name = "BTN_Factions"
        Me.BTN_Factions.Size = New System.Drawing.Size(240, 24)
        Me.BTN_Factions.TabIndex = 5
        Me.BTN_Factions.Text = "FACTIONS SELECTION"
        Me.BTN_Factions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Faction
        '
        Me.BTN_Faction.AutoEllipsis = True
        Me.BTN_Faction.BackColor = System.Drawing.Color.Black
        Me.BTN_Faction.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Faction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Faction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Faction.Location = New System.Drawing.Point(252, 51)
        Me.BTN_Faction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Faction.Name = "BTN_Faction"
        Me.BTN_Faction.Size = New System.Drawing.Size(356, 24)
        Me.BTN_Faction.TabIndex = 6
        Me.BTN_Faction.Text = "UNSELECTED"
        Me.BTN_Faction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_Faction_Selected_WD3
        '
        Me.BTN_Faction_Selected_WD3.BackColor = System.Drawing.Color.Black
        Me.BTN_Faction_Selected_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_Faction_Selected_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Faction_Selected_WD3.Location = New System.Drawing.Point(610, 51)
        Me.BTN_Faction_Selected_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Faction_Selected_WD3.Name = "BTN_Faction_Selected_WD3"
        Me.BTN_Faction_Selected_WD3.Size = New System.Drawing.Size(28, 24)
        Me.BTN_Faction_Selected_WD3.TabIndex = 7
        Me.BTN_Faction_Selected_WD3.Text = "q"
        Me.BTN_Faction_Selected_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Faction_Selected_WD3.Visible = False
        '
        'BTN_Current
        '
        Me.BTN_Current.AutoEllipsis = True
        Me.BTN_Current.BackColor = System.Drawing.Color.Black
        Me.BTN_Current.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Current.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Current.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Current.Location = New System.Drawing.Point(644, 51)
        Me.BTN_Current.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Current.Name = "BTN_Current"
        Me.BTN_Current.Size = New System.Drawing.Size(172, 24)
        Me.BTN_Current.TabIndex = 8
        Me.BTN_Current.Text = "CURRENT STAR SYSTEM"
        Me.BTN_Current.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_AllFactions
        '
        Me.BTN_AllFactions.AutoEllipsis = True
        Me.BTN_AllFactions.BackColor = System.Drawing.Color.Black
        Me.BTN_AllFactions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_AllFactions.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_AllFactions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_AllFactions.Location = New System.Drawing.Point(822, 51)
        Me.BTN_AllFactions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_AllFactions.Name = "BTN_AllFactions"
        Me.BTN_AllFactions.Size = New System.Drawing.Size(172, 24)
        Me.BTN_AllFactions.TabIndex = 9
        Me.BTN_AllFactions.Text = "STORED FACTIONS"
        Me.BTN_AllFactions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_History
        '
        Me.BTN_History.AutoEllipsis = True
        Me.BTN_History.BackColor = System.Drawing.Color.Black
        Me.BTN_History.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_History.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_History.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_History.Location = New System.Drawing.Point(644, 51)
        Me.BTN_History.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_History.Name = "BTN_History"
        Me.BTN_History.Size = New System.Drawing.Size(172, 24)
        Me.BTN_History.TabIndex = 10
        Me.BTN_History.Text = "SHOW HISTORY"
        Me.BTN_History.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_History.Visible = False
        '
        'BTN_Notes
        '
        Me.BTN_Notes.AutoEllipsis = True
        Me.BTN_Notes.BackColor = System.Drawing.Color.Black
        Me.BTN_Notes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_Notes.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Notes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_Notes.Location = New System.Drawing.Point(822, 51)
        Me.BTN_Notes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Notes.Name = "BTN_Notes"
        Me.BTN_Notes.Size = New System.Drawing.Size(172, 24)
        Me.BTN_Notes.TabIndex = 11
        Me.BTN_Notes.Text = "STAR SYSTEM NOTES"
        Me.BTN_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Notes.Visible = False
        '
        'LB_Faction
        '
        Me.LB_Faction.BackColor = System.Drawing.Color.Black
        Me.LB_Faction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Faction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Faction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LB_Faction.FormattingEnabled = True
        Me.LB_Faction.ItemHeight = 16
        Me.LB_Faction.Location = New System.Drawing.Point(252, 75)
        Me.LB_Faction.Margin = New System.Windows.Forms.Padding(4)
        Me.LB_Faction.Name = "LB_Faction"
        Me.LB_Faction.Size = New System.Drawing.Size(356, 180)
        Me.LB_Faction.TabIndex = 12
        Me.LB_Faction.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 79)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(988, 2)
        Me.Label1.TabIndex = 13
        '
        'TXT_SystemSummary
        '
        Me.TXT_SystemSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_SystemSummary.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_SystemSummary.ForeColor = System.Drawing.Color.Black
        Me.TXT_SystemSummary.Location = New System.Drawing.Point(6, 85)
        Me.TXT_SystemSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_SystemSummary.Name = "TXT_SystemSummary"
        Me.TXT_SystemSummary.Size = New System.Drawing.Size(988, 22)
        Me.TXT_SystemSummary.TabIndex = 14
        Me.TXT_SystemSummary.Text = "STAR SYSTEM SUMMARY"
        Me.TXT_SystemSummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Info1
        '
        Me.Info1.BackColor = System.Drawing.Color.Black
        Me.Info1.Location = New System.Drawing.Point(968, 86)
        Me.Info1.Margin = New System.Windows.Forms.Padding(4)
        Me.Info1.Name = "Info1"
        Me.Info1.Size = New System.Drawing.Size(20, 20)
        Me.Info1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info1.TabIndex = 15
        Me.Info1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 109)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(988, 2)
        Me.Label3.TabIndex = 16
        '
        'FRM_SSD
        '
        Me.FRM_SSD.BackColor = System.Drawing.Color.Black
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_StarSystemName)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Star)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Allegiance)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_StarClass)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_StarClass)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SOK)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SOK)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_NoVisits)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Visits)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_Scoopable)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Scoopable)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_LVisit)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LVisit)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_Population)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Population)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemAllegiance)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemAllegiance)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemGov)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemGov)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemEco)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemEco)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemFaction)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemFaction)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemFState)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemFState)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemSec)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemSec)
        Me.FRM_SSD.Controls.Add(Me.Label15)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Coordinates)
        Me.FRM_SSD.Controls.Add(Me.Label14)
        Me.FRM_SSD.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_SSD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_SSD.Location = New System.Drawing.Point(6, 113)
        Me.FRM_SSD.Margin = New System.Windows.Forms.Padding(4)
        Me.FRM_SSD.Name = "FRM_SSD"
        Me.FRM_SSD.Size = New System.Drawing.Size(650, 300)
        Me.FRM_SSD.TabIndex = 17
        Me.FRM_SSD.TabStop = False
        '
        'SSD_TXT_StarSystemName
        '
        Me.SSD_TXT_StarSystemName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_TXT_StarSystemName.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_StarSystemName.ForeColor = System.Drawing.Color.Black
        Me.SSD_TXT_StarSystemName.Location = New System.Drawing.Point(6, 14)
        Me.SSD_TXT_StarSystemName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_StarSystemName.Name = "SSD_TXT_StarSystemName"
        Me.SSD_TXT_StarSystemName.Size = New System.Drawing.Size(638, 22)
        Me.SSD_TXT_StarSystemName.TabIndex = 18
        Me.SSD_TXT_StarSystemName.Text = "STAR SYSTEM"
        Me.SSD_TXT_StarSystemName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_PIC_Star
        '
        Me.SSD_PIC_Star.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Star.Location = New System.Drawing.Point(6, 40)
        Me.SSD_PIC_Star.Margin = New System.Windows.Forms.Padding(4)
        Me.SSD_PIC_Star.Name = "SSD_PIC_Star"
        Me.SSD_PIC_Star.Size = New System.Drawing.Size(120, 120)
        Me.SSD_PIC_Star.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Star.TabIndex = 19
        Me.SSD_PIC_Star.TabStop = False
        '
        'SSD_PIC_Allegiance
        '
        Me.SSD_PIC_Allegiance.BackColor = System.Drawing.Color.Black
        Me.SSD_PIC_Allegiance.Location = New System.Drawing.Point(39, 166)
        Me.SSD_PIC_Allegiance.Margin = New System.Windows.Forms.Padding(4)
        Me.SSD_PIC_Allegiance.Name = "SSD_PIC_Allegiance"
        Me.SSD_PIC_Allegiance.Size = New System.Drawing.Size(54, 54)
        Me.SSD_PIC_Allegiance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.SSD_PIC_Allegiance.TabIndex = 20
        Me.SSD_PIC_Allegiance.TabStop = False
        '
        'SSD_TXT_StarClass
        '
        Me.SSD_TXT_StarClass.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_StarClass.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_StarClass.Location = New System.Drawing.Point(132, 40)
        Me.SSD_TXT_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_StarClass.Name = "SSD_TXT_StarClass"
        Me.SSD_TXT_StarClass.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_StarClass.TabIndex = 21
        Me.SSD_TXT_StarClass.Text = "STAR CLASS"
        Me.SSD_TXT_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_StarClass
        '
        Me.SSD_Value_StarClass.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_StarClass.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_StarClass.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_StarClass.Location = New System.Drawing.Point(132, 60)
        Me.SSD_Value_StarClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_StarClass.Name = "SSD_Value_StarClass"
        Me.SSD_Value_StarClass.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_StarClass.TabIndex = 22
        Me.SSD_Value_StarClass.Text = "-"
        Me.SSD_Value_StarClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_SOK
        '
        Me.SSD_TXT_SOK.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SOK.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SOK.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SOK.Location = New System.Drawing.Point(132, 86)
        Me.SSD_TXT_SOK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SOK.Name = "SSD_TXT_SOK"
        Me.SSD_TXT_SOK.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_SOK.TabIndex = 23
        Me.SSD_TXT_SOK.Text = "STATE OF KNOWLEDGE"
        Me.SSD_TXT_SOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_SOK
        '
        Me.SSD_Value_SOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SOK.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SOK.Location = New System.Drawing.Point(132, 106)
        Me.SSD_Value_SOK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SOK.Name = "SSD_Value_SOK"
        Me.SSD_Value_SOK.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_SOK.TabIndex = 24
        Me.SSD_Value_SOK.Text = "-"
        Me.SSD_Value_SOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_NoVisits
        '
        Me.SSD_TXT_NoVisits.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_NoVisits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_NoVisits.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_NoVisits.Location = New System.Drawing.Point(132, 132)
        Me.SSD_TXT_NoVisits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_NoVisits.Name = "SSD_TXT_NoVisits"
        Me.SSD_TXT_NoVisits.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_NoVisits.TabIndex = 25
        Me.SSD_TXT_NoVisits.Text = "VISITS"
        Me.SSD_TXT_NoVisits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_Visits
        '
        Me.SSD_Value_Visits.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Visits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Visits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Visits.Location = New System.Drawing.Point(132, 152)
        Me.SSD_Value_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Visits.Name = "SSD_Value_Visits"
        Me.SSD_Value_Visits.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_Visits.TabIndex = 26
        Me.SSD_Value_Visits.Text = "-"
        Me.SSD_Value_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_Scoopable
        '
        Me.SSD_TXT_Scoopable.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_Scoopable.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_Scoopable.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_Scoopable.Location = New System.Drawing.Point(132, 178)
        Me.SSD_TXT_Scoopable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_Scoopable.Name = "SSD_TXT_Scoopable"
        Me.SSD_TXT_Scoopable.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_Scoopable.TabIndex = 27
        Me.SSD_TXT_Scoopable.Text = "SCOOPABLE"
        Me.SSD_TXT_Scoopable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_Scoopable
        '
        Me.SSD_Value_Scoopable.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Scoopable.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Scoopable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Scoopable.Location = New System.Drawing.Point(132, 198)
        Me.SSD_Value_Scoopable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Scoopable.Name = "SSD_Value_Scoopable"
        Me.SSD_Value_Scoopable.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_Scoopable.TabIndex = 28
        Me.SSD_Value_Scoopable.Text = "-"
        Me.SSD_Value_Scoopable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_LVisit
        '
        Me.SSD_TXT_LVisit.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_LVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_LVisit.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_LVisit.Location = New System.Drawing.Point(304, 40)
        Me.SSD_TXT_LVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_LVisit.Name = "SSD_TXT_LVisit"
        Me.SSD_TXT_LVisit.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_LVisit.TabIndex = 29
        Me.SSD_TXT_LVisit.Text = "LAST VISIT"
        Me.SSD_TXT_LVisit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_LVisit
        '
        Me.SSD_Value_LVisit.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_LVisit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_LVisit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_LVisit.Location = New System.Drawing.Point(304, 60)
        Me.SSD_Value_LVisit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LVisit.Name = "SSD_Value_LVisit"
        Me.SSD_Value_LVisit.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_LVisit.TabIndex = 30
        Me.SSD_Value_LVisit.Text = "-"
        Me.SSD_Value_LVisit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_Population
        '
        Me.SSD_TXT_Population.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_Population.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_Population.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_Population.Location = New System.Drawing.Point(304, 86)
        Me.SSD_TXT_Population.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_Population.Name = "SSD_TXT_Population"
        Me.SSD_TXT_Population.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_Population.TabIndex = 31
        Me.SSD_TXT_Population.Text = "POPULATION"
        Me.SSD_TXT_Population.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_Population
        '
        Me.SSD_Value_Population.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Population.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Population.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Population.Location = New System.Drawing.Point(304, 106)
        Me.SSD_Value_Population.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Population.Name = "SSD_Value_Population"
        Me.SSD_Value_Population.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_Population.TabIndex = 32
        Me.SSD_Value_Population.Text = "-"
        Me.SSD_Value_Population.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_SystemAllegiance
        '
        Me.SSD_TXT_SystemAllegiance.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemAllegiance.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemAllegiance.Location = New System.Drawing.Point(304, 132)
        Me.SSD_TXT_SystemAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemAllegiance.Name = "SSD_TXT_SystemAllegiance"
        Me.SSD_TXT_SystemAllegiance.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_SystemAllegiance.TabIndex = 33
        Me.SSD_TXT_SystemAllegiance.Text = "SYSTEM ALLEGIANCE"
        Me.SSD_TXT_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_SystemAllegiance
        '
        Me.SSD_Value_SystemAllegiance.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemAllegiance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemAllegiance.Location = New System.Drawing.Point(304, 152)
        Me.SSD_Value_SystemAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemAllegiance.Name = "SSD_Value_SystemAllegiance"
        Me.SSD_Value_SystemAllegiance.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_SystemAllegiance.TabIndex = 34
        Me.SSD_Value_SystemAllegiance.Text = "-"
        Me.SSD_Value_SystemAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_SystemGov
        '
        Me.SSD_TXT_SystemGov.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemGov.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemGov.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemGov.Location = New System.Drawing.Point(304, 178)
        Me.SSD_TXT_SystemGov.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemGov.Name = "SSD_TXT_SystemGov"
        Me.SSD_TXT_SystemGov.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_SystemGov.TabIndex = 35
        Me.SSD_TXT_SystemGov.Text = "SYSTEM GOVERNMENT"
        Me.SSD_TXT_SystemGov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_SystemGov
        '
        Me.SSD_Value_SystemGov.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemGov.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemGov.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemGov.Location = New System.Drawing.Point(304, 198)
        Me.SSD_Value_SystemGov.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemGov.Name = "SSD_Value_SystemGov"
        Me.SSD_Value_SystemGov.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_SystemGov.TabIndex = 36
        Me.SSD_Value_SystemGov.Text = "-"
        Me.SSD_Value_SystemGov.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_SystemEco
        '
        Me.SSD_TXT_SystemEco.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemEco.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemEco.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemEco.Location = New System.Drawing.Point(476, 40)
        Me.SSD_TXT_SystemEco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemEco.Name = "SSD_TXT_SystemEco"
        Me.SSD_TXT_SystemEco.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_SystemEco.TabIndex = 37
        Me.SSD_TXT_SystemEco.Text = "SYSTEM ECONOMY"
        Me.SSD_TXT_SystemEco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_SystemEco
        '
        Me.SSD_Value_SystemEco.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemEco.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemEco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemEco.Location = New System.Drawing.Point(476, 60)
        Me.SSD_Value_SystemEco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemEco.Name = "SSD_Value_SystemEco"
        Me.SSD_Value_SystemEco.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_SystemEco.TabIndex = 38
        Me.SSD_Value_SystemEco.Text = "-"
        Me.SSD_Value_SystemEco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_SystemFaction
        '
        Me.SSD_TXT_SystemFaction.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemFaction.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemFaction.Location = New System.Drawing.Point(476, 86)
        Me.SSD_TXT_SystemFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemFaction.Name = "SSD_TXT_SystemFaction"
        Me.SSD_TXT_SystemFaction.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_SystemFaction.TabIndex = 39
        Me.SSD_TXT_SystemFaction.Text = "CONTROLLING FACTION"
        Me.SSD_TXT_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_SystemFaction
        '
        Me.SSD_Value_SystemFaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemFaction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemFaction.Location = New System.Drawing.Point(476, 106)
        Me.SSD_Value_SystemFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemFaction.Name = "SSD_Value_SystemFaction"
        Me.SSD_Value_SystemFaction.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_SystemFaction.TabIndex = 40
        Me.SSD_Value_SystemFaction.Text = "-"
        Me.SSD_Value_SystemFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_SystemFState
        '
        Me.SSD_TXT_SystemFState.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemFState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemFState.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemFState.Location = New System.Drawing.Point(476, 132)
        Me.SSD_TXT_SystemFState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemFState.Name = "SSD_TXT_SystemFState"
        Me.SSD_TXT_SystemFState.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_SystemFState.TabIndex = 41
        Me.SSD_TXT_SystemFState.Text = "FACTION STATE"
        Me.SSD_TXT_SystemFState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_SystemFState
        '
        Me.SSD_Value_SystemFState.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemFState.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemFState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemFState.Location = New System.Drawing.Point(476, 152)
        Me.SSD_Value_SystemFState.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemFState.Name = "SSD_Value_SystemFState"
        Me.SSD_Value_SystemFState.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_SystemFState.TabIndex = 42
        Me.SSD_Value_SystemFState.Text = "-"
        Me.SSD_Value_SystemFState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_TXT_SystemSec
        '
        Me.SSD_TXT_SystemSec.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_SystemSec.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_SystemSec.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_SystemSec.Location = New System.Drawing.Point(476, 178)
        Me.SSD_TXT_SystemSec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_SystemSec.Name = "SSD_TXT_SystemSec"
        Me.SSD_TXT_SystemSec.Size = New System.Drawing.Size(168, 20)
        Me.SSD_TXT_SystemSec.TabIndex = 43
        Me.SSD_TXT_SystemSec.Text = "SYSTEM SECURITY"
        Me.SSD_TXT_SystemSec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_SystemSec
        '
        Me.SSD_Value_SystemSec.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemSec.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_SystemSec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_SystemSec.Location = New System.Drawing.Point(476, 198)
        Me.SSD_Value_SystemSec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_SystemSec.Name = "SSD_Value_SystemSec"
        Me.SSD_Value_SystemSec.Size = New System.Drawing.Size(168, 22)
        Me.SSD_Value_SystemSec.TabIndex = 44
        Me.SSD_Value_SystemSec.Text = "-"
        Me.SSD_Value_SystemSec.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(6, 228)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 22)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "COORDINATES"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Value_Coordinates
        '
        Me.SSD_Value_Coordinates.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Coordinates.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Value_Coordinates.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Coordinates.Location = New System.Drawing.Point(132, 228)
        Me.SSD_Value_Coordinates.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Coordinates.Name = "SSD_Value_Coordinates"
        Me.SSD_Value_Coordinates.Size = New System.Drawing.Size(512, 22)
        Me.SSD_Value_Coordinates.TabIndex = 46
        Me.SSD_Value_Coordinates.Text = "-"
        Me.SSD_Value_Coordinates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(6, 256)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(638, 2)
        Me.Label14.TabIndex = 47
        '
        'FRM_SSD_Notes
        '
        Me.FRM_SSD_Notes.BackColor = System.Drawing.Color.Black
        Me.FRM_SSD_Notes.Controls.Add(Me.SSD_Head_Notes)
        Me.FRM_SSD_Notes.Controls.Add(Me.SSD_Notebox)
        Me.FRM_SSD_Notes.Controls.Add(Me.SSD_BTN_SSNSave)
        Me.FRM_SSD_Notes.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_SSD_Notes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_SSD_Notes.Location = New System.Drawing.Point(662, 113)
        Me.FRM_SSD_Notes.Margin = New System.Windows.Forms.Padding(4)
        Me.FRM_SSD_Notes.Name = "FRM_SSD_Notes"
        Me.FRM_SSD_Notes.Size = New System.Drawing.Size(332, 300)
        Me.FRM_SSD_Notes.TabIndex = 48
        Me.FRM_SSD_Notes.TabStop = False
        '
        'SSD_Head_Notes
        '
        Me.SSD_Head_Notes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Head_Notes.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Head_Notes.ForeColor = System.Drawing.Color.Black
        Me.SSD_Head_Notes.Location = New System.Drawing.Point(6, 14)
        Me.SSD_Head_Notes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Head_Notes.Name = "SSD_Head_Notes"
        Me.SSD_Head_Notes.Size = New System.Drawing.Size(320, 20)
        Me.SSD_Head_Notes.TabIndex = 49
        Me.SSD_Head_Notes.Text = "STAR SYSTEM NOTES"
        Me.SSD_Head_Notes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SSD_Notebox
        '
        Me.SSD_Notebox.BackColor = System.Drawing.Color.Black
        Me.SSD_Notebox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SSD_Notebox.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_Notebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Notebox.Multiline = True
        Me.SSD_Notebox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SSD_Notebox.Location = New System.Drawing.Point(6, 38)
        Me.SSD_Notebox.Margin = New System.Windows.Forms.Padding(4)
        Me.SSD_Notebox.Name = "SSD_Notebox"
        Me.SSD_Notebox.Size = New System.Drawing.Size(320, 230)
        Me.SSD_Notebox.TabIndex = 50
        '
        'SSD_BTN_SSNSave
        '
        Me.SSD_BTN_SSNSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_BTN_SSNSave.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_BTN_SSNSave.ForeColor = System.Drawing.Color.Black
        Me.SSD_BTN_SSNSave.Location = New System.Drawing.Point(6, 272)
        Me.SSD_BTN_SSNSave.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_BTN_SSNSave.Name = "SSD_BTN_SSNSave"
        Me.SSD_BTN_SSNSave.Size = New System.Drawing.Size(320, 22)
        Me.SSD_BTN_SSNSave.TabIndex = 51
        Me.SSD_BTN_SSNSave.Text = "SAVE CHANGES"
        Me.SSD_BTN_SSNSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SSD_BTN_SSNSave.Visible = False
        '
        'FRM_StarSystems
        '
        Me.FRM_StarSystems.BackColor = System.Drawing.Color.Black
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Name)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Influence)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Rank)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_State)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Population)
        Me.FRM_StarSystems.Controls.Add(Me.SRT_SS_Update)
        Me.FRM_StarSystems.Controls.Add(Me.Star1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence1)
        Me.FRM_StarSystems.Controls.Add(Me.Rank1)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State1)
        Me.FRM_StarSystems.Controls.Add(Me.Pop1)
        Me.FRM_StarSystems.Controls.Add(Me.Update1)
        Me.FRM_StarSystems.Controls.Add(Me.Star2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence2)
        Me.FRM_StarSystems.Controls.Add(Me.Rank2)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State2)
        Me.FRM_StarSystems.Controls.Add(Me.Pop2)
        Me.FRM_StarSystems.Controls.Add(Me.Update2)
        Me.FRM_StarSystems.Controls.Add(Me.Star3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence3)
        Me.FRM_StarSystems.Controls.Add(Me.Rank3)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State3)
        Me.FRM_StarSystems.Controls.Add(Me.Pop3)
        Me.FRM_StarSystems.Controls.Add(Me.Update3)
        Me.FRM_StarSystems.Controls.Add(Me.Star4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence4)
        Me.FRM_StarSystems.Controls.Add(Me.Rank4)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State4)
        Me.FRM_StarSystems.Controls.Add(Me.Pop4)
        Me.FRM_StarSystems.Controls.Add(Me.Update4)
        Me.FRM_StarSystems.Controls.Add(Me.Star5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence5)
        Me.FRM_StarSystems.Controls.Add(Me.Rank5)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State5)
        Me.FRM_StarSystems.Controls.Add(Me.Pop5)
        Me.FRM_StarSystems.Controls.Add(Me.Update5)
        Me.FRM_StarSystems.Controls.Add(Me.Star6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence6)
        Me.FRM_StarSystems.Controls.Add(Me.Rank6)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State6)
        Me.FRM_StarSystems.Controls.Add(Me.Pop6)
        Me.FRM_StarSystems.Controls.Add(Me.Update6)
        Me.FRM_StarSystems.Controls.Add(Me.Star7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence7)
        Me.FRM_StarSystems.Controls.Add(Me.Rank7)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State7)
        Me.FRM_StarSystems.Controls.Add(Me.Pop7)
        Me.FRM_StarSystems.Controls.Add(Me.Update7)
        Me.FRM_StarSystems.Controls.Add(Me.Star8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence8)
        Me.FRM_StarSystems.Controls.Add(Me.Rank8)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State8)
        Me.FRM_StarSystems.Controls.Add(Me.Pop8)
        Me.FRM_StarSystems.Controls.Add(Me.Update8)
        Me.FRM_StarSystems.Controls.Add(Me.Star9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence9)
        Me.FRM_StarSystems.Controls.Add(Me.Rank9)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State9)
        Me.FRM_StarSystems.Controls.Add(Me.Pop9)
        Me.FRM_StarSystems.Controls.Add(Me.Update9)
        Me.FRM_StarSystems.Controls.Add(Me.Star10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_Influence10)
        Me.FRM_StarSystems.Controls.Add(Me.Rank10)
        Me.FRM_StarSystems.Controls.Add(Me.SS_State10)
        Me.FRM_StarSystems.Controls.Add(Me.Pop10)
        Me.FRM_StarSystems.Controls.Add(Me.Update10)
        Me.FRM_StarSystems.Controls.Add(Me.SB_StarSystems)
        Me.FRM_StarSystems.Controls.Add(Me.Systems_Row_Highlight)
        Me.FRM_StarSystems.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_StarSystems.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_StarSystems.Location = New System.Drawing.Point(6, 113)
        Me.FRM_StarSystems.Margin = New System.Windows.Forms.Padding(4)
        Me.FRM_StarSystems.Name = "FRM_StarSystems"
        Me.FRM_StarSystems.Size = New System.Drawing.Size(988, 300)
        Me.FRM_StarSystems.TabIndex = 52
        Me.FRM_StarSystems.TabStop = False
        Me.FRM_StarSystems.Visible = False
        '
        'SRT_SS_Name
        '
        Me.SRT_SS_Name.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Name.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_SS_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Name.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Name.Location = New System.Drawing.Point(6, 14)
        Me.SRT_SS_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Name.Name = "SRT_SS_Name"
        Me.SRT_SS_Name.Size = New System.Drawing.Size(300, 22)
        Me.SRT_SS_Name.TabIndex = 53
        Me.SRT_SS_Name.Text = "STAR SYSTEM"
        Me.SRT_SS_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_SS_Influence
        '
        Me.SRT_SS_Influence.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Influence.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_SS_Influence.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Influence.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Influence.Location = New System.Drawing.Point(308, 14)
        Me.SRT_SS_Influence.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Influence.Name = "SRT_SS_Influence"
        Me.SRT_SS_Influence.Size = New System.Drawing.Size(120, 22)
        Me.SRT_SS_Influence.TabIndex = 54
        Me.SRT_SS_Influence.Text = "INFLUENCE"
        Me.SRT_SS_Influence.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_SS_Rank
        '
        Me.SRT_SS_Rank.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Rank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_SS_Rank.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Rank.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Rank.Location = New System.Drawing.Point(430, 14)
        Me.SRT_SS_Rank.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Rank.Name = "SRT_SS_Rank"
        Me.SRT_SS_Rank.Size = New System.Drawing.Size(70, 22)
        Me.SRT_SS_Rank.TabIndex = 55
        Me.SRT_SS_Rank.Text = "RANK"
        Me.SRT_SS_Rank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_SS_State
        '
        Me.SRT_SS_State.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_State.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_SS_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_State.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_State.Location = New System.Drawing.Point(502, 14)
        Me.SRT_SS_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_State.Name = "SRT_SS_State"
        Me.SRT_SS_State.Size = New System.Drawing.Size(200, 22)
        Me.SRT_SS_State.TabIndex = 56
        Me.SRT_SS_State.Text = "FACTION STATE"
        Me.SRT_SS_State.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_SS_Population
        '
        Me.SRT_SS_Population.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Population.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_SS_Population.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Population.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Population.Location = New System.Drawing.Point(704, 14)
        Me.SRT_SS_Population.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Population.Name = "SRT_SS_Population"
        Me.SRT_SS_Population.Size = New System.Drawing.Size(120, 22)
        Me.SRT_SS_Population.TabIndex = 57
        Me.SRT_SS_Population.Text = "POPULATION"
        Me.SRT_SS_Population.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_SS_Update
        '
        Me.SRT_SS_Update.BackColor = System.Drawing.Color.Black
        Me.SRT_SS_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_SS_Update.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_SS_Update.ForeColor = System.Drawing.Color.White
        Me.SRT_SS_Update.Location = New System.Drawing.Point(826, 14)
        Me.SRT_SS_Update.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_SS_Update.Name = "SRT_SS_Update"
        Me.SRT_SS_Update.Size = New System.Drawing.Size(132, 22)
        Me.SRT_SS_Update.TabIndex = 58
        Me.SRT_SS_Update.Text = "LAST UPDATE"
        Me.SRT_SS_Update.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star1
        '
        Me.Star1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star1.Location = New System.Drawing.Point(7, 40)
        Me.Star1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star1.Name = "Star1"
        Me.Star1.Size = New System.Drawing.Size(298, 23)
        Me.Star1.TabIndex = 59
        Me.Star1.Text = ""
        Me.Star1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence1
        '
        Me.SS_Influence1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence1.Location = New System.Drawing.Point(309, 40)
        Me.SS_Influence1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence1.Name = "SS_Influence1"
        Me.SS_Influence1.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence1.TabIndex = 60
        Me.SS_Influence1.Text = ""
        Me.SS_Influence1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank1
        '
        Me.Rank1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank1.Location = New System.Drawing.Point(431, 40)
        Me.Rank1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank1.Name = "Rank1"
        Me.Rank1.Size = New System.Drawing.Size(68, 23)
        Me.Rank1.TabIndex = 61
        Me.Rank1.Text = ""
        Me.Rank1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State1
        '
        Me.SS_State1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State1.Location = New System.Drawing.Point(503, 40)
        Me.SS_State1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State1.Name = "SS_State1"
        Me.SS_State1.Size = New System.Drawing.Size(198, 23)
        Me.SS_State1.TabIndex = 62
        Me.SS_State1.Text = ""
        Me.SS_State1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop1
        '
        Me.Pop1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop1.Location = New System.Drawing.Point(705, 40)
        Me.Pop1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop1.Name = "Pop1"
        Me.Pop1.Size = New System.Drawing.Size(118, 23)
        Me.Pop1.TabIndex = 63
        Me.Pop1.Text = ""
        Me.Pop1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update1
        '
        Me.Update1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update1.Location = New System.Drawing.Point(827, 40)
        Me.Update1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update1.Name = "Update1"
        Me.Update1.Size = New System.Drawing.Size(130, 23)
        Me.Update1.TabIndex = 64
        Me.Update1.Text = ""
        Me.Update1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star2
        '
        Me.Star2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star2.Location = New System.Drawing.Point(7, 66)
        Me.Star2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star2.Name = "Star2"
        Me.Star2.Size = New System.Drawing.Size(298, 23)
        Me.Star2.TabIndex = 65
        Me.Star2.Text = ""
        Me.Star2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence2
        '
        Me.SS_Influence2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence2.Location = New System.Drawing.Point(309, 66)
        Me.SS_Influence2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence2.Name = "SS_Influence2"
        Me.SS_Influence2.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence2.TabIndex = 66
        Me.SS_Influence2.Text = ""
        Me.SS_Influence2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank2
        '
        Me.Rank2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank2.Location = New System.Drawing.Point(431, 66)
        Me.Rank2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank2.Name = "Rank2"
        Me.Rank2.Size = New System.Drawing.Size(68, 23)
        Me.Rank2.TabIndex = 67
        Me.Rank2.Text = ""
        Me.Rank2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State2
        '
        Me.SS_State2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State2.Location = New System.Drawing.Point(503, 66)
        Me.SS_State2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State2.Name = "SS_State2"
        Me.SS_State2.Size = New System.Drawing.Size(198, 23)
        Me.SS_State2.TabIndex = 68
        Me.SS_State2.Text = ""
        Me.SS_State2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop2
        '
        Me.Pop2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop2.Location = New System.Drawing.Point(705, 66)
        Me.Pop2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop2.Name = "Pop2"
        Me.Pop2.Size = New System.Drawing.Size(118, 23)
        Me.Pop2.TabIndex = 69
        Me.Pop2.Text = ""
        Me.Pop2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update2
        '
        Me.Update2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update2.Location = New System.Drawing.Point(827, 66)
        Me.Update2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update2.Name = "Update2"
        Me.Update2.Size = New System.Drawing.Size(130, 23)
        Me.Update2.TabIndex = 70
        Me.Update2.Text = ""
        Me.Update2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star3
        '
        Me.Star3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star3.Location = New System.Drawing.Point(7, 92)
        Me.Star3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star3.Name = "Star3"
        Me.Star3.Size = New System.Drawing.Size(298, 23)
        Me.Star3.TabIndex = 71
        Me.Star3.Text = ""
        Me.Star3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence3
        '
        Me.SS_Influence3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence3.Location = New System.Drawing.Point(309, 92)
        Me.SS_Influence3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence3.Name = "SS_Influence3"
        Me.SS_Influence3.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence3.TabIndex = 72
        Me.SS_Influence3.Text = ""
        Me.SS_Influence3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank3
        '
        Me.Rank3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank3.Location = New System.Drawing.Point(431, 92)
        Me.Rank3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank3.Name = "Rank3"
        Me.Rank3.Size = New System.Drawing.Size(68, 23)
        Me.Rank3.TabIndex = 73
        Me.Rank3.Text = ""
        Me.Rank3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State3
        '
        Me.SS_State3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State3.Location = New System.Drawing.Point(503, 92)
        Me.SS_State3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State3.Name = "SS_State3"
        Me.SS_State3.Size = New System.Drawing.Size(198, 23)
        Me.SS_State3.TabIndex = 74
        Me.SS_State3.Text = ""
        Me.SS_State3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop3
        '
        Me.Pop3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop3.Location = New System.Drawing.Point(705, 92)
        Me.Pop3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop3.Name = "Pop3"
        Me.Pop3.Size = New System.Drawing.Size(118, 23)
        Me.Pop3.TabIndex = 75
        Me.Pop3.Text = ""
        Me.Pop3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update3
        '
        Me.Update3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update3.Location = New System.Drawing.Point(827, 92)
        Me.Update3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update3.Name = "Update3"
        Me.Update3.Size = New System.Drawing.Size(130, 23)
        Me.Update3.TabIndex = 76
        Me.Update3.Text = ""
        Me.Update3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star4
        '
        Me.Star4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star4.Location = New System.Drawing.Point(7, 118)
        Me.Star4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star4.Name = "Star4"
        Me.Star4.Size = New System.Drawing.Size(298, 23)
        Me.Star4.TabIndex = 77
        Me.Star4.Text = ""
        Me.Star4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence4
        '
        Me.SS_Influence4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence4.Location = New System.Drawing.Point(309, 118)
        Me.SS_Influence4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence4.Name = "SS_Influence4"
        Me.SS_Influence4.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence4.TabIndex = 78
        Me.SS_Influence4.Text = ""
        Me.SS_Influence4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank4
        '
        Me.Rank4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank4.Location = New System.Drawing.Point(431, 118)
        Me.Rank4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank4.Name = "Rank4"
        Me.Rank4.Size = New System.Drawing.Size(68, 23)
        Me.Rank4.TabIndex = 79
        Me.Rank4.Text = ""
        Me.Rank4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State4
        '
        Me.SS_State4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State4.Location = New System.Drawing.Point(503, 118)
        Me.SS_State4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State4.Name = "SS_State4"
        Me.SS_State4.Size = New System.Drawing.Size(198, 23)
        Me.SS_State4.TabIndex = 80
        Me.SS_State4.Text = ""
        Me.SS_State4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop4
        '
        Me.Pop4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop4.Location = New System.Drawing.Point(705, 118)
        Me.Pop4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop4.Name = "Pop4"
        Me.Pop4.Size = New System.Drawing.Size(118, 23)
        Me.Pop4.TabIndex = 81
        Me.Pop4.Text = ""
        Me.Pop4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update4
        '
        Me.Update4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update4.Location = New System.Drawing.Point(827, 118)
        Me.Update4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update4.Name = "Update4"
        Me.Update4.Size = New System.Drawing.Size(130, 23)
        Me.Update4.TabIndex = 82
        Me.Update4.Text = ""
        Me.Update4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star5
        '
        Me.Star5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star5.Location = New System.Drawing.Point(7, 144)
        Me.Star5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star5.Name = "Star5"
        Me.Star5.Size = New System.Drawing.Size(298, 23)
        Me.Star5.TabIndex = 83
        Me.Star5.Text = ""
        Me.Star5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence5
        '
        Me.SS_Influence5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence5.Location = New System.Drawing.Point(309, 144)
        Me.SS_Influence5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence5.Name = "SS_Influence5"
        Me.SS_Influence5.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence5.TabIndex = 84
        Me.SS_Influence5.Text = ""
        Me.SS_Influence5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank5
        '
        Me.Rank5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank5.Location = New System.Drawing.Point(431, 144)
        Me.Rank5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank5.Name = "Rank5"
        Me.Rank5.Size = New System.Drawing.Size(68, 23)
        Me.Rank5.TabIndex = 85
        Me.Rank5.Text = ""
        Me.Rank5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State5
        '
        Me.SS_State5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State5.Location = New System.Drawing.Point(503, 144)
        Me.SS_State5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State5.Name = "SS_State5"
        Me.SS_State5.Size = New System.Drawing.Size(198, 23)
        Me.SS_State5.TabIndex = 86
        Me.SS_State5.Text = ""
        Me.SS_State5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop5
        '
        Me.Pop5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop5.Location = New System.Drawing.Point(705, 144)
        Me.Pop5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop5.Name = "Pop5"
        Me.Pop5.Size = New System.Drawing.Size(118, 23)
        Me.Pop5.TabIndex = 87
        Me.Pop5.Text = ""
        Me.Pop5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update5
        '
        Me.Update5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update5.Location = New System.Drawing.Point(827, 144)
        Me.Update5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update5.Name = "Update5"
        Me.Update5.Size = New System.Drawing.Size(130, 23)
        Me.Update5.TabIndex = 88
        Me.Update5.Text = ""
        Me.Update5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star6
        '
        Me.Star6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star6.Location = New System.Drawing.Point(7, 170)
        Me.Star6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star6.Name = "Star6"
        Me.Star6.Size = New System.Drawing.Size(298, 23)
        Me.Star6.TabIndex = 89
        Me.Star6.Text = ""
        Me.Star6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence6
        '
        Me.SS_Influence6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence6.Location = New System.Drawing.Point(309, 170)
        Me.SS_Influence6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence6.Name = "SS_Influence6"
        Me.SS_Influence6.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence6.TabIndex = 90
        Me.SS_Influence6.Text = ""
        Me.SS_Influence6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank6
        '
        Me.Rank6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank6.Location = New System.Drawing.Point(431, 170)
        Me.Rank6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank6.Name = "Rank6"
        Me.Rank6.Size = New System.Drawing.Size(68, 23)
        Me.Rank6.TabIndex = 91
        Me.Rank6.Text = ""
        Me.Rank6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State6
        '
        Me.SS_State6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State6.Location = New System.Drawing.Point(503, 170)
        Me.SS_State6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State6.Name = "SS_State6"
        Me.SS_State6.Size = New System.Drawing.Size(198, 23)
        Me.SS_State6.TabIndex = 92
        Me.SS_State6.Text = ""
        Me.SS_State6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop6
        '
        Me.Pop6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop6.Location = New System.Drawing.Point(705, 170)
        Me.Pop6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop6.Name = "Pop6"
        Me.Pop6.Size = New System.Drawing.Size(118, 23)
        Me.Pop6.TabIndex = 93
        Me.Pop6.Text = ""
        Me.Pop6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update6
        '
        Me.Update6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update6.Location = New System.Drawing.Point(827, 170)
        Me.Update6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update6.Name = "Update6"
        Me.Update6.Size = New System.Drawing.Size(130, 23)
        Me.Update6.TabIndex = 94
        Me.Update6.Text = ""
        Me.Update6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star7
        '
        Me.Star7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star7.Location = New System.Drawing.Point(7, 196)
        Me.Star7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star7.Name = "Star7"
        Me.Star7.Size = New System.Drawing.Size(298, 23)
        Me.Star7.TabIndex = 95
        Me.Star7.Text = ""
        Me.Star7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence7
        '
        Me.SS_Influence7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence7.Location = New System.Drawing.Point(309, 196)
        Me.SS_Influence7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence7.Name = "SS_Influence7"
        Me.SS_Influence7.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence7.TabIndex = 96
        Me.SS_Influence7.Text = ""
        Me.SS_Influence7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank7
        '
        Me.Rank7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank7.Location = New System.Drawing.Point(431, 196)
        Me.Rank7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank7.Name = "Rank7"
        Me.Rank7.Size = New System.Drawing.Size(68, 23)
        Me.Rank7.TabIndex = 97
        Me.Rank7.Text = ""
        Me.Rank7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State7
        '
        Me.SS_State7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State7.Location = New System.Drawing.Point(503, 196)
        Me.SS_State7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State7.Name = "SS_State7"
        Me.SS_State7.Size = New System.Drawing.Size(198, 23)
        Me.SS_State7.TabIndex = 98
        Me.SS_State7.Text = ""
        Me.SS_State7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop7
        '
        Me.Pop7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop7.Location = New System.Drawing.Point(705, 196)
        Me.Pop7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop7.Name = "Pop7"
        Me.Pop7.Size = New System.Drawing.Size(118, 23)
        Me.Pop7.TabIndex = 99
        Me.Pop7.Text = ""
        Me.Pop7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update7
        '
        Me.Update7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update7.Location = New System.Drawing.Point(827, 196)
        Me.Update7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update7.Name = "Update7"
        Me.Update7.Size = New System.Drawing.Size(130, 23)
        Me.Update7.TabIndex = 100
        Me.Update7.Text = ""
        Me.Update7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star8
        '
        Me.Star8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star8.Location = New System.Drawing.Point(7, 222)
        Me.Star8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star8.Name = "Star8"
        Me.Star8.Size = New System.Drawing.Size(298, 23)
        Me.Star8.TabIndex = 101
        Me.Star8.Text = ""
        Me.Star8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence8
        '
        Me.SS_Influence8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence8.Location = New System.Drawing.Point(309, 222)
        Me.SS_Influence8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence8.Name = "SS_Influence8"
        Me.SS_Influence8.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence8.TabIndex = 102
        Me.SS_Influence8.Text = ""
        Me.SS_Influence8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank8
        '
        Me.Rank8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank8.Location = New System.Drawing.Point(431, 222)
        Me.Rank8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank8.Name = "Rank8"
        Me.Rank8.Size = New System.Drawing.Size(68, 23)
        Me.Rank8.TabIndex = 103
        Me.Rank8.Text = ""
        Me.Rank8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State8
        '
        Me.SS_State8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State8.Location = New System.Drawing.Point(503, 222)
        Me.SS_State8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State8.Name = "SS_State8"
        Me.SS_State8.Size = New System.Drawing.Size(198, 23)
        Me.SS_State8.TabIndex = 104
        Me.SS_State8.Text = ""
        Me.SS_State8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop8
        '
        Me.Pop8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop8.Location = New System.Drawing.Point(705, 222)
        Me.Pop8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop8.Name = "Pop8"
        Me.Pop8.Size = New System.Drawing.Size(118, 23)
        Me.Pop8.TabIndex = 105
        Me.Pop8.Text = ""
        Me.Pop8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update8
        '
        Me.Update8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update8.Location = New System.Drawing.Point(827, 222)
        Me.Update8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update8.Name = "Update8"
        Me.Update8.Size = New System.Drawing.Size(130, 23)
        Me.Update8.TabIndex = 106
        Me.Update8.Text = ""
        Me.Update8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star9
        '
        Me.Star9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star9.Location = New System.Drawing.Point(7, 248)
        Me.Star9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star9.Name = "Star9"
        Me.Star9.Size = New System.Drawing.Size(298, 23)
        Me.Star9.TabIndex = 107
        Me.Star9.Text = ""
        Me.Star9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence9
        '
        Me.SS_Influence9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence9.Location = New System.Drawing.Point(309, 248)
        Me.SS_Influence9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence9.Name = "SS_Influence9"
        Me.SS_Influence9.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence9.TabIndex = 108
        Me.SS_Influence9.Text = ""
        Me.SS_Influence9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank9
        '
        Me.Rank9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank9.Location = New System.Drawing.Point(431, 248)
        Me.Rank9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank9.Name = "Rank9"
        Me.Rank9.Size = New System.Drawing.Size(68, 23)
        Me.Rank9.TabIndex = 109
        Me.Rank9.Text = ""
        Me.Rank9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State9
        '
        Me.SS_State9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State9.Location = New System.Drawing.Point(503, 248)
        Me.SS_State9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State9.Name = "SS_State9"
        Me.SS_State9.Size = New System.Drawing.Size(198, 23)
        Me.SS_State9.TabIndex = 110
        Me.SS_State9.Text = ""
        Me.SS_State9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop9
        '
        Me.Pop9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop9.Location = New System.Drawing.Point(705, 248)
        Me.Pop9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop9.Name = "Pop9"
        Me.Pop9.Size = New System.Drawing.Size(118, 23)
        Me.Pop9.TabIndex = 111
        Me.Pop9.Text = ""
        Me.Pop9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update9
        '
        Me.Update9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update9.Location = New System.Drawing.Point(827, 248)
        Me.Update9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update9.Name = "Update9"
        Me.Update9.Size = New System.Drawing.Size(130, 23)
        Me.Update9.TabIndex = 112
        Me.Update9.Text = ""
        Me.Update9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Star10
        '
        Me.Star10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Star10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Star10.Location = New System.Drawing.Point(7, 274)
        Me.Star10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Star10.Name = "Star10"
        Me.Star10.Size = New System.Drawing.Size(298, 23)
        Me.Star10.TabIndex = 113
        Me.Star10.Text = ""
        Me.Star10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SS_Influence10
        '
        Me.SS_Influence10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_Influence10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_Influence10.Location = New System.Drawing.Point(309, 274)
        Me.SS_Influence10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_Influence10.Name = "SS_Influence10"
        Me.SS_Influence10.Size = New System.Drawing.Size(118, 23)
        Me.SS_Influence10.TabIndex = 114
        Me.SS_Influence10.Text = ""
        Me.SS_Influence10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rank10
        '
        Me.Rank10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rank10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Rank10.Location = New System.Drawing.Point(431, 274)
        Me.Rank10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Rank10.Name = "Rank10"
        Me.Rank10.Size = New System.Drawing.Size(68, 23)
        Me.Rank10.TabIndex = 115
        Me.Rank10.Text = ""
        Me.Rank10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SS_State10
        '
        Me.SS_State10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_State10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_State10.Location = New System.Drawing.Point(503, 274)
        Me.SS_State10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SS_State10.Name = "SS_State10"
        Me.SS_State10.Size = New System.Drawing.Size(198, 23)
        Me.SS_State10.TabIndex = 116
        Me.SS_State10.Text = ""
        Me.SS_State10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pop10
        '
        Me.Pop10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pop10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Pop10.Location = New System.Drawing.Point(705, 274)
        Me.Pop10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Pop10.Name = "Pop10"
        Me.Pop10.Size = New System.Drawing.Size(118, 23)
        Me.Pop10.TabIndex = 117
        Me.Pop10.Text = ""
        Me.Pop10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Update10
        '
        Me.Update10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Update10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Update10.Location = New System.Drawing.Point(827, 274)
        Me.Update10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Update10.Name = "Update10"
        Me.Update10.Size = New System.Drawing.Size(130, 23)
        Me.Update10.TabIndex = 118
        Me.Update10.Text = ""
        Me.Update10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_StarSystems
        '
        Me.SB_StarSystems.LargeChange = 1
        Me.SB_StarSystems.Maximum = 0
        Me.SB_StarSystems.Location = New System.Drawing.Point(962, 40)
        Me.SB_StarSystems.Margin = New System.Windows.Forms.Padding(4)
        Me.SB_StarSystems.Name = "SB_StarSystems"
        Me.SB_StarSystems.Size = New System.Drawing.Size(20, 257)
        Me.SB_StarSystems.TabIndex = 119
        '
        'Systems_Row_Highlight
        '
        Me.Systems_Row_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Systems_Row_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Systems_Row_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Systems_Row_Highlight.Location = New System.Drawing.Point(4, 37)
        Me.Systems_Row_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Systems_Row_Highlight.Name = "Systems_Row_Highlight"
        Me.Systems_Row_Highlight.Size = New System.Drawing.Size(955, 29)
        Me.Systems_Row_Highlight.TabIndex = 120
        Me.Systems_Row_Highlight.Visible = False
        '
        'BTN_7Days
        '
        Me.BTN_7Days.AutoEllipsis = True
        Me.BTN_7Days.BackColor = System.Drawing.Color.Black
        Me.BTN_7Days.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_7Days.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_7Days.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_7Days.Location = New System.Drawing.Point(700, 419)
        Me.BTN_7Days.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_7Days.Name = "BTN_7Days"
        Me.BTN_7Days.Size = New System.Drawing.Size(96, 22)
        Me.BTN_7Days.TabIndex = 121
        Me.BTN_7Days.Text = "7 DAYS"
        Me.BTN_7Days.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_7Days.Visible = False
        '
        'BTN_14Days
        '
        Me.BTN_14Days.AutoEllipsis = True
        Me.BTN_14Days.BackColor = System.Drawing.Color.Black
        Me.BTN_14Days.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_14Days.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_14Days.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_14Days.Location = New System.Drawing.Point(798, 419)
        Me.BTN_14Days.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_14Days.Name = "BTN_14Days"
        Me.BTN_14Days.Size = New System.Drawing.Size(96, 22)
        Me.BTN_14Days.TabIndex = 122
        Me.BTN_14Days.Text = "14 DAYS"
        Me.BTN_14Days.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_14Days.Visible = False
        '
        'BTN_28Days
        '
        Me.BTN_28Days.AutoEllipsis = True
        Me.BTN_28Days.BackColor = System.Drawing.Color.Black
        Me.BTN_28Days.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_28Days.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_28Days.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_28Days.Location = New System.Drawing.Point(896, 419)
        Me.BTN_28Days.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_28Days.Name = "BTN_28Days"
        Me.BTN_28Days.Size = New System.Drawing.Size(96, 22)
        Me.BTN_28Days.TabIndex = 123
        Me.BTN_28Days.Text = "28 DAYS"
        Me.BTN_28Days.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_28Days.Visible = False
        '
        'Info2
        '
        Me.Info2.BackColor = System.Drawing.Color.Black
        Me.Info2.Location = New System.Drawing.Point(672, 420)
        Me.Info2.Margin = New System.Windows.Forms.Padding(4)
        Me.Info2.Name = "Info2"
        Me.Info2.Size = New System.Drawing.Size(20, 20)
        Me.Info2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Info2.TabIndex = 124
        Me.Info2.TabStop = False
        Me.Info2.Visible = False
        '
        'TXT_FactionSummary
        '
        Me.TXT_FactionSummary.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_FactionSummary.Font = New System.Drawing.Font("Sintony", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXT_FactionSummary.ForeColor = System.Drawing.Color.Black
        Me.TXT_FactionSummary.Location = New System.Drawing.Point(6, 419)
        Me.TXT_FactionSummary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TXT_FactionSummary.Name = "TXT_FactionSummary"
        Me.TXT_FactionSummary.Size = New System.Drawing.Size(988, 22)
        Me.TXT_FactionSummary.TabIndex = 125
        Me.TXT_FactionSummary.Text = "FACTION SUMMARY"
        Me.TXT_FactionSummary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 443)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(988, 2)
        Me.Label4.TabIndex = 126
        '
        'FRM_Factions
        '
        Me.FRM_Factions.BackColor = System.Drawing.Color.Black
        Me.FRM_Factions.Controls.Add(Me.FactionChart)
        Me.FRM_Factions.Controls.Add(Me.SRT_Fac_Name)
        Me.FRM_Factions.Controls.Add(Me.SRT_Fac_Influence)
        Me.FRM_Factions.Controls.Add(Me.SRT_Fac_State)
        Me.FRM_Factions.Controls.Add(Me.SRT_Fac_Gov)
        Me.FRM_Factions.Controls.Add(Me.SRT_Fac_Allegiance)
        Me.FRM_Factions.Controls.Add(Me.BTN_AddFaction)
        Me.FRM_Factions.Controls.Add(Me.TR_Select1)
        Me.FRM_Factions.Controls.Add(Me.Faction1)
        Me.FRM_Factions.Controls.Add(Me.Influence1)
        Me.FRM_Factions.Controls.Add(Me.Progress1_WD3)
        Me.FRM_Factions.Controls.Add(Me.State1)
        Me.FRM_Factions.Controls.Add(Me.Gov1)
        Me.FRM_Factions.Controls.Add(Me.All1)
        Me.FRM_Factions.Controls.Add(Me.TR_Select2)
        Me.FRM_Factions.Controls.Add(Me.Faction2)
        Me.FRM_Factions.Controls.Add(Me.Influence2)
        Me.FRM_Factions.Controls.Add(Me.Progress2_WD3)
        Me.FRM_Factions.Controls.Add(Me.State2)
        Me.FRM_Factions.Controls.Add(Me.Gov2)
        Me.FRM_Factions.Controls.Add(Me.All2)
        Me.FRM_Factions.Controls.Add(Me.TR_Select3)
        Me.FRM_Factions.Controls.Add(Me.Faction3)
        Me.FRM_Factions.Controls.Add(Me.Influence3)
        Me.FRM_Factions.Controls.Add(Me.Progress3_WD3)
        Me.FRM_Factions.Controls.Add(Me.State3)
        Me.FRM_Factions.Controls.Add(Me.Gov3)
        Me.FRM_Factions.Controls.Add(Me.All3)
        Me.FRM_Factions.Controls.Add(Me.TR_Select4)
        Me.FRM_Factions.Controls.Add(Me.Faction4)
        Me.FRM_Factions.Controls.Add(Me.Influence4)
        Me.FRM_Factions.Controls.Add(Me.Progress4_WD3)
        Me.FRM_Factions.Controls.Add(Me.State4)
        Me.FRM_Factions.Controls.Add(Me.Gov4)
        Me.FRM_Factions.Controls.Add(Me.All4)
        Me.FRM_Factions.Controls.Add(Me.TR_Select5)
        Me.FRM_Factions.Controls.Add(Me.Faction5)
        Me.FRM_Factions.Controls.Add(Me.Influence5)
        Me.FRM_Factions.Controls.Add(Me.Progress5_WD3)
        Me.FRM_Factions.Controls.Add(Me.State5)
        Me.FRM_Factions.Controls.Add(Me.Gov5)
        Me.FRM_Factions.Controls.Add(Me.All5)
        Me.FRM_Factions.Controls.Add(Me.TR_Select6)
        Me.FRM_Factions.Controls.Add(Me.Faction6)
        Me.FRM_Factions.Controls.Add(Me.Influence6)
        Me.FRM_Factions.Controls.Add(Me.Progress6_WD3)
        Me.FRM_Factions.Controls.Add(Me.State6)
        Me.FRM_Factions.Controls.Add(Me.Gov6)
        Me.FRM_Factions.Controls.Add(Me.All6)
        Me.FRM_Factions.Controls.Add(Me.TR_Select7)
        Me.FRM_Factions.Controls.Add(Me.Faction7)
        Me.FRM_Factions.Controls.Add(Me.Influence7)
        Me.FRM_Factions.Controls.Add(Me.Progress7_WD3)
        Me.FRM_Factions.Controls.Add(Me.State7)
        Me.FRM_Factions.Controls.Add(Me.Gov7)
        Me.FRM_Factions.Controls.Add(Me.All7)
        Me.FRM_Factions.Controls.Add(Me.TR_Select8)
        Me.FRM_Factions.Controls.Add(Me.Faction8)
        Me.FRM_Factions.Controls.Add(Me.Influence8)
        Me.FRM_Factions.Controls.Add(Me.Progress8_WD3)
        Me.FRM_Factions.Controls.Add(Me.State8)
        Me.FRM_Factions.Controls.Add(Me.Gov8)
        Me.FRM_Factions.Controls.Add(Me.All8)
        Me.FRM_Factions.Controls.Add(Me.TR_Select9)
        Me.FRM_Factions.Controls.Add(Me.Faction9)
        Me.FRM_Factions.Controls.Add(Me.Influence9)
        Me.FRM_Factions.Controls.Add(Me.Progress9_WD3)
        Me.FRM_Factions.Controls.Add(Me.State9)
        Me.FRM_Factions.Controls.Add(Me.Gov9)
        Me.FRM_Factions.Controls.Add(Me.All9)
        Me.FRM_Factions.Controls.Add(Me.TR_Select10)
        Me.FRM_Factions.Controls.Add(Me.Faction10)
        Me.FRM_Factions.Controls.Add(Me.Influence10)
        Me.FRM_Factions.Controls.Add(Me.Progress10_WD3)
        Me.FRM_Factions.Controls.Add(Me.State10)
        Me.FRM_Factions.Controls.Add(Me.Gov10)
        Me.FRM_Factions.Controls.Add(Me.All10)
        Me.FRM_Factions.Controls.Add(Me.SB_Factions)
        Me.FRM_Factions.Controls.Add(Me.Faction_Row_Highlight)
        Me.FRM_Factions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_Factions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_Factions.Location = New System.Drawing.Point(6, 447)
        Me.FRM_Factions.Margin = New System.Windows.Forms.Padding(4)
        Me.FRM_Factions.Name = "FRM_Factions"
        Me.FRM_Factions.Size = New System.Drawing.Size(988, 302)
        Me.FRM_Factions.TabIndex = 127
        Me.FRM_Factions.TabStop = False
        '
        'FactionChart
        '
        ChartArea1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        ChartArea1.Name = "ChartArea1"
        Legend1.BackColor = System.Drawing.Color.Black
        Legend1.ForeColor = System.Drawing.Color.White
        Legend1.Name = "Legend1"
        ' Mono's chart library does not implement these collections; the chart then stays empty.
        Try
            Me.FactionChart.ChartAreas.Add(ChartArea1)
            Me.FactionChart.Legends.Add(Legend1)
        Catch ex As NotImplementedException
        End Try
        Me.FactionChart.BackColor = System.Drawing.Color.Black
        Me.FactionChart.Location = New System.Drawing.Point(0, 308)
        Me.FactionChart.Margin = New System.Windows.Forms.Padding(4)
        Me.FactionChart.Name = "FactionChart"
        Me.FactionChart.Size = New System.Drawing.Size(988, 302)
        Me.FactionChart.TabIndex = 128
        Me.FactionChart.Visible = False
        '
        'SRT_Fac_Name
        '
        Me.SRT_Fac_Name.BackColor = System.Drawing.Color.Black
        Me.SRT_Fac_Name.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Fac_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Fac_Name.ForeColor = System.Drawing.Color.White
        Me.SRT_Fac_Name.Location = New System.Drawing.Point(32, 14)
        Me.SRT_Fac_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Fac_Name.Name = "SRT_Fac_Name"
        Me.SRT_Fac_Name.Size = New System.Drawing.Size(330, 22)
        Me.SRT_Fac_Name.TabIndex = 129
        Me.SRT_Fac_Name.Text = "FACTION NAME"
        Me.SRT_Fac_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Fac_Influence
        '
        Me.SRT_Fac_Influence.BackColor = System.Drawing.Color.Black
        Me.SRT_Fac_Influence.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Fac_Influence.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Fac_Influence.ForeColor = System.Drawing.Color.White
        Me.SRT_Fac_Influence.Location = New System.Drawing.Point(364, 14)
        Me.SRT_Fac_Influence.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Fac_Influence.Name = "SRT_Fac_Influence"
        Me.SRT_Fac_Influence.Size = New System.Drawing.Size(150, 22)
        Me.SRT_Fac_Influence.TabIndex = 130
        Me.SRT_Fac_Influence.Text = "INFLUENCE"
        Me.SRT_Fac_Influence.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Fac_State
        '
        Me.SRT_Fac_State.BackColor = System.Drawing.Color.Black
        Me.SRT_Fac_State.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Fac_State.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Fac_State.ForeColor = System.Drawing.Color.White
        Me.SRT_Fac_State.Location = New System.Drawing.Point(516, 14)
        Me.SRT_Fac_State.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Fac_State.Name = "SRT_Fac_State"
        Me.SRT_Fac_State.Size = New System.Drawing.Size(170, 22)
        Me.SRT_Fac_State.TabIndex = 131
        Me.SRT_Fac_State.Text = "FACTION STATE"
        Me.SRT_Fac_State.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Fac_Gov
        '
        Me.SRT_Fac_Gov.BackColor = System.Drawing.Color.Black
        Me.SRT_Fac_Gov.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Fac_Gov.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Fac_Gov.ForeColor = System.Drawing.Color.White
        Me.SRT_Fac_Gov.Location = New System.Drawing.Point(688, 14)
        Me.SRT_Fac_Gov.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Fac_Gov.Name = "SRT_Fac_Gov"
        Me.SRT_Fac_Gov.Size = New System.Drawing.Size(140, 22)
        Me.SRT_Fac_Gov.TabIndex = 132
        Me.SRT_Fac_Gov.Text = "GOVERNMENT"
        Me.SRT_Fac_Gov.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SRT_Fac_Allegiance
        '
        Me.SRT_Fac_Allegiance.BackColor = System.Drawing.Color.Black
        Me.SRT_Fac_Allegiance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRT_Fac_Allegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SRT_Fac_Allegiance.ForeColor = System.Drawing.Color.White
        Me.SRT_Fac_Allegiance.Location = New System.Drawing.Point(830, 14)
        Me.SRT_Fac_Allegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SRT_Fac_Allegiance.Name = "SRT_Fac_Allegiance"
        Me.SRT_Fac_Allegiance.Size = New System.Drawing.Size(130, 22)
        Me.SRT_Fac_Allegiance.TabIndex = 133
        Me.SRT_Fac_Allegiance.Text = "ALLEGIANCE"
        Me.SRT_Fac_Allegiance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_AddFaction
        '
        Me.BTN_AddFaction.BackColor = System.Drawing.Color.Black
        Me.BTN_AddFaction.Location = New System.Drawing.Point(6, 40)
        Me.BTN_AddFaction.Margin = New System.Windows.Forms.Padding(4)
        Me.BTN_AddFaction.Name = "BTN_AddFaction"
        Me.BTN_AddFaction.Size = New System.Drawing.Size(24, 23)
        Me.BTN_AddFaction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_AddFaction.TabIndex = 134
        Me.BTN_AddFaction.TabStop = False
        Me.BTN_AddFaction.Visible = False
        '
        'TR_Select1
        '
        Me.TR_Select1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select1.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select1.Location = New System.Drawing.Point(6, 40)
        Me.TR_Select1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select1.Name = "TR_Select1"
        Me.TR_Select1.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select1.TabIndex = 135
        Me.TR_Select1.Text = ""
        Me.TR_Select1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction1
        '
        Me.Faction1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction1.Location = New System.Drawing.Point(33, 40)
        Me.Faction1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction1.Name = "Faction1"
        Me.Faction1.Size = New System.Drawing.Size(328, 23)
        Me.Faction1.TabIndex = 136
        Me.Faction1.Text = ""
        Me.Faction1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence1
        '
        Me.Influence1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence1.Location = New System.Drawing.Point(365, 40)
        Me.Influence1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence1.Name = "Influence1"
        Me.Influence1.Size = New System.Drawing.Size(120, 23)
        Me.Influence1.TabIndex = 137
        Me.Influence1.Text = ""
        Me.Influence1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress1_WD3
        '
        Me.Progress1_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress1_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress1_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress1_WD3.Location = New System.Drawing.Point(487, 40)
        Me.Progress1_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress1_WD3.Name = "Progress1_WD3"
        Me.Progress1_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress1_WD3.TabIndex = 138
        Me.Progress1_WD3.Text = ""
        Me.Progress1_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State1
        '
        Me.State1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State1.Location = New System.Drawing.Point(517, 40)
        Me.State1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State1.Name = "State1"
        Me.State1.Size = New System.Drawing.Size(168, 23)
        Me.State1.TabIndex = 139
        Me.State1.Text = ""
        Me.State1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov1
        '
        Me.Gov1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov1.Location = New System.Drawing.Point(689, 40)
        Me.Gov1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov1.Name = "Gov1"
        Me.Gov1.Size = New System.Drawing.Size(138, 23)
        Me.Gov1.TabIndex = 140
        Me.Gov1.Text = ""
        Me.Gov1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All1
        '
        Me.All1.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All1.Location = New System.Drawing.Point(831, 40)
        Me.All1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All1.Name = "All1"
        Me.All1.Size = New System.Drawing.Size(128, 23)
        Me.All1.TabIndex = 141
        Me.All1.Text = ""
        Me.All1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select2
        '
        Me.TR_Select2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select2.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select2.Location = New System.Drawing.Point(6, 66)
        Me.TR_Select2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select2.Name = "TR_Select2"
        Me.TR_Select2.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select2.TabIndex = 142
        Me.TR_Select2.Text = ""
        Me.TR_Select2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction2
        '
        Me.Faction2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction2.Location = New System.Drawing.Point(33, 66)
        Me.Faction2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction2.Name = "Faction2"
        Me.Faction2.Size = New System.Drawing.Size(328, 23)
        Me.Faction2.TabIndex = 143
        Me.Faction2.Text = ""
        Me.Faction2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence2
        '
        Me.Influence2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence2.Location = New System.Drawing.Point(365, 66)
        Me.Influence2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence2.Name = "Influence2"
        Me.Influence2.Size = New System.Drawing.Size(120, 23)
        Me.Influence2.TabIndex = 144
        Me.Influence2.Text = ""
        Me.Influence2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress2_WD3
        '
        Me.Progress2_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress2_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress2_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress2_WD3.Location = New System.Drawing.Point(487, 66)
        Me.Progress2_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress2_WD3.Name = "Progress2_WD3"
        Me.Progress2_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress2_WD3.TabIndex = 145
        Me.Progress2_WD3.Text = ""
        Me.Progress2_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State2
        '
        Me.State2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State2.Location = New System.Drawing.Point(517, 66)
        Me.State2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State2.Name = "State2"
        Me.State2.Size = New System.Drawing.Size(168, 23)
        Me.State2.TabIndex = 146
        Me.State2.Text = ""
        Me.State2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov2
        '
        Me.Gov2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov2.Location = New System.Drawing.Point(689, 66)
        Me.Gov2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov2.Name = "Gov2"
        Me.Gov2.Size = New System.Drawing.Size(138, 23)
        Me.Gov2.TabIndex = 147
        Me.Gov2.Text = ""
        Me.Gov2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All2
        '
        Me.All2.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All2.Location = New System.Drawing.Point(831, 66)
        Me.All2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All2.Name = "All2"
        Me.All2.Size = New System.Drawing.Size(128, 23)
        Me.All2.TabIndex = 148
        Me.All2.Text = ""
        Me.All2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select3
        '
        Me.TR_Select3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select3.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select3.Location = New System.Drawing.Point(6, 92)
        Me.TR_Select3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select3.Name = "TR_Select3"
        Me.TR_Select3.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select3.TabIndex = 149
        Me.TR_Select3.Text = ""
        Me.TR_Select3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction3
        '
        Me.Faction3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction3.Location = New System.Drawing.Point(33, 92)
        Me.Faction3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction3.Name = "Faction3"
        Me.Faction3.Size = New System.Drawing.Size(328, 23)
        Me.Faction3.TabIndex = 150
        Me.Faction3.Text = ""
        Me.Faction3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence3
        '
        Me.Influence3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence3.Location = New System.Drawing.Point(365, 92)
        Me.Influence3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence3.Name = "Influence3"
        Me.Influence3.Size = New System.Drawing.Size(120, 23)
        Me.Influence3.TabIndex = 151
        Me.Influence3.Text = ""
        Me.Influence3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress3_WD3
        '
        Me.Progress3_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress3_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress3_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress3_WD3.Location = New System.Drawing.Point(487, 92)
        Me.Progress3_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress3_WD3.Name = "Progress3_WD3"
        Me.Progress3_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress3_WD3.TabIndex = 152
        Me.Progress3_WD3.Text = ""
        Me.Progress3_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State3
        '
        Me.State3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State3.Location = New System.Drawing.Point(517, 92)
        Me.State3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State3.Name = "State3"
        Me.State3.Size = New System.Drawing.Size(168, 23)
        Me.State3.TabIndex = 153
        Me.State3.Text = ""
        Me.State3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov3
        '
        Me.Gov3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov3.Location = New System.Drawing.Point(689, 92)
        Me.Gov3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov3.Name = "Gov3"
        Me.Gov3.Size = New System.Drawing.Size(138, 23)
        Me.Gov3.TabIndex = 154
        Me.Gov3.Text = ""
        Me.Gov3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All3
        '
        Me.All3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All3.Location = New System.Drawing.Point(831, 92)
        Me.All3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All3.Name = "All3"
        Me.All3.Size = New System.Drawing.Size(128, 23)
        Me.All3.TabIndex = 155
        Me.All3.Text = ""
        Me.All3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select4
        '
        Me.TR_Select4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select4.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select4.Location = New System.Drawing.Point(6, 118)
        Me.TR_Select4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select4.Name = "TR_Select4"
        Me.TR_Select4.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select4.TabIndex = 156
        Me.TR_Select4.Text = ""
        Me.TR_Select4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction4
        '
        Me.Faction4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction4.Location = New System.Drawing.Point(33, 118)
        Me.Faction4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction4.Name = "Faction4"
        Me.Faction4.Size = New System.Drawing.Size(328, 23)
        Me.Faction4.TabIndex = 157
        Me.Faction4.Text = ""
        Me.Faction4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence4
        '
        Me.Influence4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence4.Location = New System.Drawing.Point(365, 118)
        Me.Influence4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence4.Name = "Influence4"
        Me.Influence4.Size = New System.Drawing.Size(120, 23)
        Me.Influence4.TabIndex = 158
        Me.Influence4.Text = ""
        Me.Influence4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress4_WD3
        '
        Me.Progress4_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress4_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress4_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress4_WD3.Location = New System.Drawing.Point(487, 118)
        Me.Progress4_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress4_WD3.Name = "Progress4_WD3"
        Me.Progress4_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress4_WD3.TabIndex = 159
        Me.Progress4_WD3.Text = ""
        Me.Progress4_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State4
        '
        Me.State4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State4.Location = New System.Drawing.Point(517, 118)
        Me.State4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State4.Name = "State4"
        Me.State4.Size = New System.Drawing.Size(168, 23)
        Me.State4.TabIndex = 160
        Me.State4.Text = ""
        Me.State4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov4
        '
        Me.Gov4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov4.Location = New System.Drawing.Point(689, 118)
        Me.Gov4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov4.Name = "Gov4"
        Me.Gov4.Size = New System.Drawing.Size(138, 23)
        Me.Gov4.TabIndex = 161
        Me.Gov4.Text = ""
        Me.Gov4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All4
        '
        Me.All4.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All4.Location = New System.Drawing.Point(831, 118)
        Me.All4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All4.Name = "All4"
        Me.All4.Size = New System.Drawing.Size(128, 23)
        Me.All4.TabIndex = 162
        Me.All4.Text = ""
        Me.All4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select5
        '
        Me.TR_Select5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select5.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select5.Location = New System.Drawing.Point(6, 144)
        Me.TR_Select5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select5.Name = "TR_Select5"
        Me.TR_Select5.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select5.TabIndex = 163
        Me.TR_Select5.Text = ""
        Me.TR_Select5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction5
        '
        Me.Faction5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction5.Location = New System.Drawing.Point(33, 144)
        Me.Faction5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction5.Name = "Faction5"
        Me.Faction5.Size = New System.Drawing.Size(328, 23)
        Me.Faction5.TabIndex = 164
        Me.Faction5.Text = ""
        Me.Faction5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence5
        '
        Me.Influence5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence5.Location = New System.Drawing.Point(365, 144)
        Me.Influence5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence5.Name = "Influence5"
        Me.Influence5.Size = New System.Drawing.Size(120, 23)
        Me.Influence5.TabIndex = 165
        Me.Influence5.Text = ""
        Me.Influence5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress5_WD3
        '
        Me.Progress5_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress5_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress5_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress5_WD3.Location = New System.Drawing.Point(487, 144)
        Me.Progress5_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress5_WD3.Name = "Progress5_WD3"
        Me.Progress5_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress5_WD3.TabIndex = 166
        Me.Progress5_WD3.Text = ""
        Me.Progress5_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State5
        '
        Me.State5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State5.Location = New System.Drawing.Point(517, 144)
        Me.State5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State5.Name = "State5"
        Me.State5.Size = New System.Drawing.Size(168, 23)
        Me.State5.TabIndex = 167
        Me.State5.Text = ""
        Me.State5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov5
        '
        Me.Gov5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov5.Location = New System.Drawing.Point(689, 144)
        Me.Gov5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov5.Name = "Gov5"
        Me.Gov5.Size = New System.Drawing.Size(138, 23)
        Me.Gov5.TabIndex = 168
        Me.Gov5.Text = ""
        Me.Gov5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All5
        '
        Me.All5.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All5.Location = New System.Drawing.Point(831, 144)
        Me.All5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All5.Name = "All5"
        Me.All5.Size = New System.Drawing.Size(128, 23)
        Me.All5.TabIndex = 169
        Me.All5.Text = ""
        Me.All5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select6
        '
        Me.TR_Select6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select6.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select6.Location = New System.Drawing.Point(6, 170)
        Me.TR_Select6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select6.Name = "TR_Select6"
        Me.TR_Select6.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select6.TabIndex = 170
        Me.TR_Select6.Text = ""
        Me.TR_Select6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction6
        '
        Me.Faction6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction6.Location = New System.Drawing.Point(33, 170)
        Me.Faction6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction6.Name = "Faction6"
        Me.Faction6.Size = New System.Drawing.Size(328, 23)
        Me.Faction6.TabIndex = 171
        Me.Faction6.Text = ""
        Me.Faction6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence6
        '
        Me.Influence6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence6.Location = New System.Drawing.Point(365, 170)
        Me.Influence6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence6.Name = "Influence6"
        Me.Influence6.Size = New System.Drawing.Size(120, 23)
        Me.Influence6.TabIndex = 172
        Me.Influence6.Text = ""
        Me.Influence6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress6_WD3
        '
        Me.Progress6_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress6_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress6_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress6_WD3.Location = New System.Drawing.Point(487, 170)
        Me.Progress6_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress6_WD3.Name = "Progress6_WD3"
        Me.Progress6_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress6_WD3.TabIndex = 173
        Me.Progress6_WD3.Text = ""
        Me.Progress6_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State6
        '
        Me.State6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State6.Location = New System.Drawing.Point(517, 170)
        Me.State6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State6.Name = "State6"
        Me.State6.Size = New System.Drawing.Size(168, 23)
        Me.State6.TabIndex = 174
        Me.State6.Text = ""
        Me.State6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov6
        '
        Me.Gov6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov6.Location = New System.Drawing.Point(689, 170)
        Me.Gov6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov6.Name = "Gov6"
        Me.Gov6.Size = New System.Drawing.Size(138, 23)
        Me.Gov6.TabIndex = 175
        Me.Gov6.Text = ""
        Me.Gov6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All6
        '
        Me.All6.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All6.Location = New System.Drawing.Point(831, 170)
        Me.All6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All6.Name = "All6"
        Me.All6.Size = New System.Drawing.Size(128, 23)
        Me.All6.TabIndex = 176
        Me.All6.Text = ""
        Me.All6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select7
        '
        Me.TR_Select7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select7.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select7.Location = New System.Drawing.Point(6, 196)
        Me.TR_Select7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select7.Name = "TR_Select7"
        Me.TR_Select7.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select7.TabIndex = 177
        Me.TR_Select7.Text = ""
        Me.TR_Select7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction7
        '
        Me.Faction7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction7.Location = New System.Drawing.Point(33, 196)
        Me.Faction7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction7.Name = "Faction7"
        Me.Faction7.Size = New System.Drawing.Size(328, 23)
        Me.Faction7.TabIndex = 178
        Me.Faction7.Text = ""
        Me.Faction7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence7
        '
        Me.Influence7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence7.Location = New System.Drawing.Point(365, 196)
        Me.Influence7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence7.Name = "Influence7"
        Me.Influence7.Size = New System.Drawing.Size(120, 23)
        Me.Influence7.TabIndex = 179
        Me.Influence7.Text = ""
        Me.Influence7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress7_WD3
        '
        Me.Progress7_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress7_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress7_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress7_WD3.Location = New System.Drawing.Point(487, 196)
        Me.Progress7_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress7_WD3.Name = "Progress7_WD3"
        Me.Progress7_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress7_WD3.TabIndex = 180
        Me.Progress7_WD3.Text = ""
        Me.Progress7_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State7
        '
        Me.State7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State7.Location = New System.Drawing.Point(517, 196)
        Me.State7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State7.Name = "State7"
        Me.State7.Size = New System.Drawing.Size(168, 23)
        Me.State7.TabIndex = 181
        Me.State7.Text = ""
        Me.State7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov7
        '
        Me.Gov7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov7.Location = New System.Drawing.Point(689, 196)
        Me.Gov7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov7.Name = "Gov7"
        Me.Gov7.Size = New System.Drawing.Size(138, 23)
        Me.Gov7.TabIndex = 182
        Me.Gov7.Text = ""
        Me.Gov7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All7
        '
        Me.All7.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All7.Location = New System.Drawing.Point(831, 196)
        Me.All7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All7.Name = "All7"
        Me.All7.Size = New System.Drawing.Size(128, 23)
        Me.All7.TabIndex = 183
        Me.All7.Text = ""
        Me.All7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select8
        '
        Me.TR_Select8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select8.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select8.Location = New System.Drawing.Point(6, 222)
        Me.TR_Select8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select8.Name = "TR_Select8"
        Me.TR_Select8.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select8.TabIndex = 184
        Me.TR_Select8.Text = ""
        Me.TR_Select8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction8
        '
        Me.Faction8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction8.Location = New System.Drawing.Point(33, 222)
        Me.Faction8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction8.Name = "Faction8"
        Me.Faction8.Size = New System.Drawing.Size(328, 23)
        Me.Faction8.TabIndex = 185
        Me.Faction8.Text = ""
        Me.Faction8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence8
        '
        Me.Influence8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence8.Location = New System.Drawing.Point(365, 222)
        Me.Influence8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence8.Name = "Influence8"
        Me.Influence8.Size = New System.Drawing.Size(120, 23)
        Me.Influence8.TabIndex = 186
        Me.Influence8.Text = ""
        Me.Influence8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress8_WD3
        '
        Me.Progress8_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress8_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress8_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress8_WD3.Location = New System.Drawing.Point(487, 222)
        Me.Progress8_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress8_WD3.Name = "Progress8_WD3"
        Me.Progress8_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress8_WD3.TabIndex = 187
        Me.Progress8_WD3.Text = ""
        Me.Progress8_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State8
        '
        Me.State8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State8.Location = New System.Drawing.Point(517, 222)
        Me.State8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State8.Name = "State8"
        Me.State8.Size = New System.Drawing.Size(168, 23)
        Me.State8.TabIndex = 188
        Me.State8.Text = ""
        Me.State8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov8
        '
        Me.Gov8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov8.Location = New System.Drawing.Point(689, 222)
        Me.Gov8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov8.Name = "Gov8"
        Me.Gov8.Size = New System.Drawing.Size(138, 23)
        Me.Gov8.TabIndex = 189
        Me.Gov8.Text = ""
        Me.Gov8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All8
        '
        Me.All8.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All8.Location = New System.Drawing.Point(831, 222)
        Me.All8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All8.Name = "All8"
        Me.All8.Size = New System.Drawing.Size(128, 23)
        Me.All8.TabIndex = 190
        Me.All8.Text = ""
        Me.All8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select9
        '
        Me.TR_Select9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select9.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select9.Location = New System.Drawing.Point(6, 248)
        Me.TR_Select9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select9.Name = "TR_Select9"
        Me.TR_Select9.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select9.TabIndex = 191
        Me.TR_Select9.Text = ""
        Me.TR_Select9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction9
        '
        Me.Faction9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction9.Location = New System.Drawing.Point(33, 248)
        Me.Faction9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction9.Name = "Faction9"
        Me.Faction9.Size = New System.Drawing.Size(328, 23)
        Me.Faction9.TabIndex = 192
        Me.Faction9.Text = ""
        Me.Faction9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence9
        '
        Me.Influence9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence9.Location = New System.Drawing.Point(365, 248)
        Me.Influence9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence9.Name = "Influence9"
        Me.Influence9.Size = New System.Drawing.Size(120, 23)
        Me.Influence9.TabIndex = 193
        Me.Influence9.Text = ""
        Me.Influence9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress9_WD3
        '
        Me.Progress9_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress9_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress9_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress9_WD3.Location = New System.Drawing.Point(487, 248)
        Me.Progress9_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress9_WD3.Name = "Progress9_WD3"
        Me.Progress9_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress9_WD3.TabIndex = 194
        Me.Progress9_WD3.Text = ""
        Me.Progress9_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State9
        '
        Me.State9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State9.Location = New System.Drawing.Point(517, 248)
        Me.State9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State9.Name = "State9"
        Me.State9.Size = New System.Drawing.Size(168, 23)
        Me.State9.TabIndex = 195
        Me.State9.Text = ""
        Me.State9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov9
        '
        Me.Gov9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov9.Location = New System.Drawing.Point(689, 248)
        Me.Gov9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov9.Name = "Gov9"
        Me.Gov9.Size = New System.Drawing.Size(138, 23)
        Me.Gov9.TabIndex = 196
        Me.Gov9.Text = ""
        Me.Gov9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All9
        '
        Me.All9.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All9.Location = New System.Drawing.Point(831, 248)
        Me.All9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All9.Name = "All9"
        Me.All9.Size = New System.Drawing.Size(128, 23)
        Me.All9.TabIndex = 197
        Me.All9.Text = ""
        Me.All9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR_Select10
        '
        Me.TR_Select10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select10.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.TR_Select10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TR_Select10.Location = New System.Drawing.Point(6, 274)
        Me.TR_Select10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TR_Select10.Name = "TR_Select10"
        Me.TR_Select10.Size = New System.Drawing.Size(24, 23)
        Me.TR_Select10.TabIndex = 198
        Me.TR_Select10.Text = ""
        Me.TR_Select10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Faction10
        '
        Me.Faction10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction10.Location = New System.Drawing.Point(33, 274)
        Me.Faction10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction10.Name = "Faction10"
        Me.Faction10.Size = New System.Drawing.Size(328, 23)
        Me.Faction10.TabIndex = 199
        Me.Faction10.Text = ""
        Me.Faction10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Influence10
        '
        Me.Influence10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Influence10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Influence10.Location = New System.Drawing.Point(365, 274)
        Me.Influence10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Influence10.Name = "Influence10"
        Me.Influence10.Size = New System.Drawing.Size(120, 23)
        Me.Influence10.TabIndex = 200
        Me.Influence10.Text = ""
        Me.Influence10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Progress10_WD3
        '
        Me.Progress10_WD3.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress10_WD3.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Progress10_WD3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Progress10_WD3.Location = New System.Drawing.Point(487, 274)
        Me.Progress10_WD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Progress10_WD3.Name = "Progress10_WD3"
        Me.Progress10_WD3.Size = New System.Drawing.Size(26, 23)
        Me.Progress10_WD3.TabIndex = 201
        Me.Progress10_WD3.Text = ""
        Me.Progress10_WD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'State10
        '
        Me.State10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.State10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.State10.Location = New System.Drawing.Point(517, 274)
        Me.State10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.State10.Name = "State10"
        Me.State10.Size = New System.Drawing.Size(168, 23)
        Me.State10.TabIndex = 202
        Me.State10.Text = ""
        Me.State10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gov10
        '
        Me.Gov10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gov10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Gov10.Location = New System.Drawing.Point(689, 274)
        Me.Gov10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Gov10.Name = "Gov10"
        Me.Gov10.Size = New System.Drawing.Size(138, 23)
        Me.Gov10.TabIndex = 203
        Me.Gov10.Text = ""
        Me.Gov10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'All10
        '
        Me.All10.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.All10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.All10.Location = New System.Drawing.Point(831, 274)
        Me.All10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.All10.Name = "All10"
        Me.All10.Size = New System.Drawing.Size(128, 23)
        Me.All10.TabIndex = 204
        Me.All10.Text = ""
        Me.All10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SB_Factions
        '
        Me.SB_Factions.LargeChange = 1
        Me.SB_Factions.Maximum = 0
        Me.SB_Factions.Location = New System.Drawing.Point(962, 40)
        Me.SB_Factions.Margin = New System.Windows.Forms.Padding(4)
        Me.SB_Factions.Name = "SB_Factions"
        Me.SB_Factions.Size = New System.Drawing.Size(20, 257)
        Me.SB_Factions.TabIndex = 205
        '
        'Faction_Row_Highlight
        '
        Me.Faction_Row_Highlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction_Row_Highlight.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faction_Row_Highlight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Faction_Row_Highlight.Location = New System.Drawing.Point(30, 37)
        Me.Faction_Row_Highlight.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Faction_Row_Highlight.Name = "Faction_Row_Highlight"
        Me.Faction_Row_Highlight.Size = New System.Drawing.Size(932, 29)
        Me.Faction_Row_Highlight.TabIndex = 206
        Me.Faction_Row_Highlight.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 753)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(988, 2)
        Me.Label2.TabIndex = 207
        '
        'TB_Data
        '
        Me.TB_Data.BackColor = System.Drawing.Color.Black
        Me.TB_Data.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Data.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Data.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TB_Data.Location = New System.Drawing.Point(0, 0)
        Me.TB_Data.Margin = New System.Windows.Forms.Padding(4)
        Me.TB_Data.Name = "TB_Data"
        Me.TB_Data.Size = New System.Drawing.Size(120, 16)
        Me.TB_Data.TabIndex = 208
        Me.TB_Data.Visible = False
        '
        'SS_LB_Data
        '
        Me.SS_LB_Data.BackColor = System.Drawing.Color.Black
        Me.SS_LB_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SS_LB_Data.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SS_LB_Data.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SS_LB_Data.FormattingEnabled = True
        Me.SS_LB_Data.ItemHeight = 16
        Me.SS_LB_Data.Location = New System.Drawing.Point(0, 0)
        Me.SS_LB_Data.Margin = New System.Windows.Forms.Padding(4)
        Me.SS_LB_Data.Name = "SS_LB_Data"
        Me.SS_LB_Data.Size = New System.Drawing.Size(200, 180)
        Me.SS_LB_Data.TabIndex = 209
        Me.SS_LB_Data.Visible = False
        '
        'WaitForCalc
        '
        Me.WaitForCalc.BackColor = System.Drawing.Color.Black
        Me.WaitForCalc.Location = New System.Drawing.Point(480, 578)
        Me.WaitForCalc.Margin = New System.Windows.Forms.Padding(4)
        Me.WaitForCalc.Name = "WaitForCalc"
        Me.WaitForCalc.Size = New System.Drawing.Size(40, 40)
        Me.WaitForCalc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.WaitForCalc.TabIndex = 210
        Me.WaitForCalc.TabStop = False
        Me.WaitForCalc.Visible = False
        '
        'Options_Border
        '
        Me.Options_Border.BackColor = System.Drawing.Color.Black
        Me.Options_Border.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Options_Border.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Options_Border.Location = New System.Drawing.Point(0, 19)
        Me.Options_Border.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Options_Border.Name = "Options_Border"
        Me.Options_Border.Size = New System.Drawing.Size(1000, 741)
        Me.Options_Border.TabIndex = 211
        Me.Options_Border.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Factions
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Purple
        Me.ClientSize = New System.Drawing.Size(1000, 760)
        Me.Controls.Add(Me.BTN_Control)
        Me.Controls.Add(Me.Panel_Info)
        Me.Controls.Add(Me.BTN_Hide)
        Me.Controls.Add(Me.TXT_FactionsTracking)
        Me.Controls.Add(Me.BTN_Factions)
        Me.Controls.Add(Me.BTN_Faction)
        Me.Controls.Add(Me.BTN_Faction_Selected_WD3)
        Me.Controls.Add(Me.BTN_Current)
        Me.Controls.Add(Me.BTN_AllFactions)
        Me.Controls.Add(Me.BTN_History)
        Me.Controls.Add(Me.BTN_Notes)
        Me.Controls.Add(Me.LB_Faction)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXT_SystemSummary)
        Me.Controls.Add(Me.Info1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.FRM_SSD)
        Me.Controls.Add(Me.FRM_SSD_Notes)
        Me.Controls.Add(Me.FRM_StarSystems)
        Me.Controls.Add(Me.BTN_7Days)
        Me.Controls.Add(Me.BTN_14Days)
        Me.Controls.Add(Me.BTN_28Days)
        Me.Controls.Add(Me.Info2)
        Me.Controls.Add(Me.TXT_FactionSummary)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.FRM_Factions)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB_Data)
        Me.Controls.Add(Me.SS_LB_Data)
        Me.Controls.Add(Me.WaitForCalc)
        Me.Controls.Add(Me.Options_Border)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Panel_Factions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "1000; 760"
        Me.Text = "Panel Factions"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Purple
        Me.FRM_SSD.ResumeLayout(False)
        Me.FRM_SSD_Notes.ResumeLayout(False)
        Me.FRM_SSD_Notes.PerformLayout()
        Me.FRM_StarSystems.ResumeLayout(False)
        Me.FRM_Factions.ResumeLayout(False)
        CType(Me.Info1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Star, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSD_PIC_Allegiance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Info2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTN_AddFaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WaitForCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
