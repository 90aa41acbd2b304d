Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
   <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Panel_Navigation))
        Me.RGD_VAL_Unregistered.Size = New System.Drawing.Size(69, 20)
        Me.RGD_VAL_Unregistered.TabIndex = 1250
        Me.RGD_VAL_Unregistered.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Stations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Stations.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Stations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Stations.Location = New System.Drawing.Point(202, 97)
        Me.RGD_VAL_Stations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Stations.Name = "RGD_VAL_Stations"
        Me.RGD_VAL_Stations.Size = New System.Drawing.Size(69, 20)
        Me.RGD_VAL_Stations.TabIndex = 1251
        Me.RGD_VAL_Stations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Planet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Planet.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Planet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Planet.Location = New System.Drawing.Point(202, 123)
        Me.RGD_VAL_Planet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Planet.Name = "RGD_VAL_Planet"
        Me.RGD_VAL_Planet.Size = New System.Drawing.Size(69, 20)
        Me.RGD_VAL_Planet.TabIndex = 1252
        Me.RGD_VAL_Planet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Ana.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Ana.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Ana.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Ana.Location = New System.Drawing.Point(205, 293)
        Me.RGD_VAL_Ana.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Ana.Name = "RGD_VAL_Ana"
        Me.RGD_VAL_Ana.Size = New System.Drawing.Size(66, 20)
        Me.RGD_VAL_Ana.TabIndex = 1258
        Me.RGD_VAL_Ana.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Fed.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Fed.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Fed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Fed.Location = New System.Drawing.Point(205, 267)
        Me.RGD_VAL_Fed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Fed.Name = "RGD_VAL_Fed"
        Me.RGD_VAL_Fed.Size = New System.Drawing.Size(66, 20)
        Me.RGD_VAL_Fed.TabIndex = 1256
        Me.RGD_VAL_Fed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Emp.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Emp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Emp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Emp.Location = New System.Drawing.Point(205, 241)
        Me.RGD_VAL_Emp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Emp.Name = "RGD_VAL_Emp"
        Me.RGD_VAL_Emp.Size = New System.Drawing.Size(66, 20)
        Me.RGD_VAL_Emp.TabIndex = 1255
        Me.RGD_VAL_Emp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Ind.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Ind.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Ind.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Ind.Location = New System.Drawing.Point(205, 189)
        Me.RGD_VAL_Ind.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Ind.Name = "RGD_VAL_Ind"
        Me.RGD_VAL_Ind.Size = New System.Drawing.Size(66, 20)
        Me.RGD_VAL_Ind.TabIndex = 1249
        Me.RGD_VAL_Ind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_All.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_All.Location = New System.Drawing.Point(205, 215)
        Me.RGD_VAL_All.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_All.Name = "RGD_VAL_All"
        Me.RGD_VAL_All.Size = New System.Drawing.Size(66, 20)
        Me.RGD_VAL_All.TabIndex = 1254
        Me.RGD_VAL_All.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_TXT_Tour.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Tour.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Tour.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Tour.Location = New System.Drawing.Point(281, 253)
        Me.RGD_TXT_Tour.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Tour.Name = "RGD_TXT_Tour"
        Me.RGD_TXT_Tour.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Tour.TabIndex = 1276
        Me.RGD_TXT_Tour.Text = "TOURISM"
        Me.RGD_TXT_Tour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Terra.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Terra.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Terra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Terra.Location = New System.Drawing.Point(281, 279)
        Me.RGD_TXT_Terra.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Terra.Name = "RGD_TXT_Terra"
        Me.RGD_TXT_Terra.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Terra.TabIndex = 1277
        Me.RGD_TXT_Terra.Text = "TERRAFORMING"
        Me.RGD_TXT_Terra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Agri.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Agri.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Agri.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Agri.Location = New System.Drawing.Point(281, 149)
        Me.RGD_TXT_Agri.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Agri.Name = "RGD_TXT_Agri"
        Me.RGD_TXT_Agri.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Agri.TabIndex = 1271
        Me.RGD_TXT_Agri.Text = "AGRICULTURE"
        Me.RGD_TXT_Agri.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Mil.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Mil.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Mil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Mil.Location = New System.Drawing.Point(281, 175)
        Me.RGD_TXT_Mil.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Mil.Name = "RGD_TXT_Mil"
        Me.RGD_TXT_Mil.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Mil.TabIndex = 1268
        Me.RGD_TXT_Mil.Text = "MILITARY"
        Me.RGD_TXT_Mil.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Col.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Col.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Col.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Col.Location = New System.Drawing.Point(281, 201)
        Me.RGD_TXT_Col.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Col.Name = "RGD_TXT_Col"
        Me.RGD_TXT_Col.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Col.TabIndex = 1269
        Me.RGD_TXT_Col.Text = "COLONY"
        Me.RGD_TXT_Col.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Service.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Service.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Service.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Service.Location = New System.Drawing.Point(281, 227)
        Me.RGD_TXT_Service.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Service.Name = "RGD_TXT_Service"
        Me.RGD_TXT_Service.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Service.TabIndex = 1270
        Me.RGD_TXT_Service.Text = "SERVICE"
        Me.RGD_TXT_Service.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_Eco_Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_Eco_Label.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_Eco_Label.ForeColor = System.Drawing.Color.Black
        Me.RGD_Eco_Label.Location = New System.Drawing.Point(281, 17)
        Me.RGD_Eco_Label.Name = "RGD_Eco_Label"
        Me.RGD_Eco_Label.Size = New System.Drawing.Size(265, 20)
        Me.RGD_Eco_Label.TabIndex = 1259
        Me.RGD_Eco_Label.Text = "ECONOMY"
        Me.RGD_Eco_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RGD_TXT_High.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_High.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_High.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_High.Location = New System.Drawing.Point(281, 45)
        Me.RGD_TXT_High.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_High.Name = "RGD_TXT_High"
        Me.RGD_TXT_High.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_High.TabIndex = 1263
        Me.RGD_TXT_High.Text = "HIGH TECH"
        Me.RGD_TXT_High.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Indust.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Indust.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Indust.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Indust.Location = New System.Drawing.Point(281, 71)
        Me.RGD_TXT_Indust.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Indust.Name = "RGD_TXT_Indust"
        Me.RGD_TXT_Indust.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Indust.TabIndex = 1260
        Me.RGD_TXT_Indust.Text = "INDUSTRIAL"
        Me.RGD_TXT_Indust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Refinery.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Refinery.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Refinery.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Refinery.Location = New System.Drawing.Point(281, 97)
        Me.RGD_TXT_Refinery.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Refinery.Name = "RGD_TXT_Refinery"
        Me.RGD_TXT_Refinery.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Refinery.TabIndex = 1261
        Me.RGD_TXT_Refinery.Text = "REFINERY"
        Me.RGD_TXT_Refinery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Extract.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Extract.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Extract.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Extract.Location = New System.Drawing.Point(281, 123)
        Me.RGD_TXT_Extract.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Extract.Name = "RGD_TXT_Extract"
        Me.RGD_TXT_Extract.Size = New System.Drawing.Size(206, 20)
        Me.RGD_TXT_Extract.TabIndex = 1262
        Me.RGD_TXT_Extract.Text = "EXTRACTION"
        Me.RGD_TXT_Extract.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Ana.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Ana.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Ana.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Ana.Location = New System.Drawing.Point(6, 293)
        Me.RGD_TXT_Ana.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Ana.Name = "RGD_TXT_Ana"
        Me.RGD_TXT_Ana.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_Ana.TabIndex = 1257
        Me.RGD_TXT_Ana.Text = "ANARCHY"
        Me.RGD_TXT_Ana.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Fed.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Fed.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Fed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Fed.Location = New System.Drawing.Point(6, 267)
        Me.RGD_TXT_Fed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Fed.Name = "RGD_TXT_Fed"
        Me.RGD_TXT_Fed.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_Fed.TabIndex = 1248
        Me.RGD_TXT_Fed.Text = "FEDERATION"
        Me.RGD_TXT_Fed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_Market_Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_Market_Label.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_Market_Label.ForeColor = System.Drawing.Color.Black
        Me.RGD_Market_Label.Location = New System.Drawing.Point(6, 17)
        Me.RGD_Market_Label.Name = "RGD_Market_Label"
        Me.RGD_Market_Label.Size = New System.Drawing.Size(265, 20)
        Me.RGD_Market_Label.TabIndex = 219
        Me.RGD_Market_Label.Text = "TRADE MARKET SUMMARY"
        Me.RGD_Market_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RGD_TXT_Emp.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Emp.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Emp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Emp.Location = New System.Drawing.Point(6, 241)
        Me.RGD_TXT_Emp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Emp.Name = "RGD_TXT_Emp"
        Me.RGD_TXT_Emp.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_Emp.TabIndex = 1247
        Me.RGD_TXT_Emp.Text = "EMPIRE"
        Me.RGD_TXT_Emp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Ind.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Ind.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Ind.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Ind.Location = New System.Drawing.Point(6, 189)
        Me.RGD_TXT_Ind.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Ind.Name = "RGD_TXT_Ind"
        Me.RGD_TXT_Ind.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_Ind.TabIndex = 1239
        Me.RGD_TXT_Ind.Text = "INDEPENDENT"
        Me.RGD_TXT_Ind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_All.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_All.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_All.Location = New System.Drawing.Point(6, 215)
        Me.RGD_TXT_All.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_All.Name = "RGD_TXT_All"
        Me.RGD_TXT_All.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_All.TabIndex = 1246
        Me.RGD_TXT_All.Text = "ALLIANCE"
        Me.RGD_TXT_All.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Registered.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Registered.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Registered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Registered.Location = New System.Drawing.Point(6, 45)
        Me.RGD_TXT_Registered.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Registered.Name = "RGD_TXT_Registered"
        Me.RGD_TXT_Registered.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_Registered.TabIndex = 1245
        Me.RGD_TXT_Registered.Text = "REGISTERED"
        Me.RGD_TXT_Registered.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Unregistered.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Unregistered.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Unregistered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Unregistered.Location = New System.Drawing.Point(6, 71)
        Me.RGD_TXT_Unregistered.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Unregistered.Name = "RGD_TXT_Unregistered"
        Me.RGD_TXT_Unregistered.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_Unregistered.TabIndex = 1240
        Me.RGD_TXT_Unregistered.Text = "UNREGISTERED"
        Me.RGD_TXT_Unregistered.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_All_Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_All_Label.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_All_Label.ForeColor = System.Drawing.Color.Black
        Me.RGD_All_Label.Location = New System.Drawing.Point(6, 163)
        Me.RGD_All_Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_All_Label.Name = "RGD_All_Label"
        Me.RGD_All_Label.Size = New System.Drawing.Size(265, 20)
        Me.RGD_All_Label.TabIndex = 1244
        Me.RGD_All_Label.Text = "ALLEGIANCE"
        Me.RGD_All_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RGD_TXT_Stations.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Stations.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Stations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Stations.Location = New System.Drawing.Point(6, 97)
        Me.RGD_TXT_Stations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Stations.Name = "RGD_TXT_Stations"
        Me.RGD_TXT_Stations.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_Stations.TabIndex = 1241
        Me.RGD_TXT_Stations.Text = "SPACE STATIONS"
        Me.RGD_TXT_Stations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Planet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Planet.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Planet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Planet.Location = New System.Drawing.Point(6, 123)
        Me.RGD_TXT_Planet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Planet.Name = "RGD_TXT_Planet"
        Me.RGD_TXT_Planet.Size = New System.Drawing.Size(212, 20)
        Me.RGD_TXT_Planet.TabIndex = 1242
        Me.RGD_TXT_Planet.Text = "PLANETARY"
        Me.RGD_TXT_Planet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FRM_RGD_Location.BackColor = System.Drawing.Color.Black
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_BR)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_BR)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_BTN_Loc)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_Space)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_LPlanet)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_RE)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_CZ)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_POI)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_Black)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_Outf)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_VAL_Ship)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_RE)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_CZ)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_POI)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_Location_Label)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_Black)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_Outf)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_Ship)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_Space)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_TXT_LPlanet)
        Me.FRM_RGD_Location.Controls.Add(Me.RGD_Type_Label)
        Me.FRM_RGD_Location.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_RGD_Location.Location = New System.Drawing.Point(884, 541)
        Me.FRM_RGD_Location.Name = "FRM_RGD_Location"
        Me.FRM_RGD_Location.Size = New System.Drawing.Size(316, 322)
        Me.FRM_RGD_Location.TabIndex = 1240
        Me.FRM_RGD_Location.TabStop = False
        Me.FRM_RGD_Location.Visible = False
        Me.RGD_VAL_BR.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_BR.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_BR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_BR.Location = New System.Drawing.Point(238, 296)
        Me.RGD_VAL_BR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_BR.Name = "RGD_VAL_BR"
        Me.RGD_VAL_BR.Size = New System.Drawing.Size(73, 20)
        Me.RGD_VAL_BR.TabIndex = 1263
        Me.RGD_VAL_BR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_TXT_BR.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_BR.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_BR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_BR.Location = New System.Drawing.Point(7, 296)
        Me.RGD_TXT_BR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_BR.Name = "RGD_TXT_BR"
        Me.RGD_TXT_BR.Size = New System.Drawing.Size(245, 20)
        Me.RGD_TXT_BR.TabIndex = 1262
        Me.RGD_TXT_BR.Text = "BROKER"
        Me.RGD_TXT_BR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_BTN_Loc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_BTN_Loc.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_BTN_Loc.ForeColor = System.Drawing.Color.Black
        Me.RGD_BTN_Loc.Location = New System.Drawing.Point(279, 114)
        Me.RGD_BTN_Loc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_BTN_Loc.Name = "RGD_BTN_Loc"
        Me.RGD_BTN_Loc.Size = New System.Drawing.Size(31, 20)
        Me.RGD_BTN_Loc.TabIndex = 1261
        Me.RGD_BTN_Loc.Text = "#"
        Me.RGD_BTN_Loc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RGD_VAL_Space.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Space.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Space.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Space.Location = New System.Drawing.Point(225, 45)
        Me.RGD_VAL_Space.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Space.Name = "RGD_VAL_Space"
        Me.RGD_VAL_Space.Size = New System.Drawing.Size(84, 20)
        Me.RGD_VAL_Space.TabIndex = 1253
        Me.RGD_VAL_Space.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_LPlanet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_LPlanet.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_LPlanet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_LPlanet.Location = New System.Drawing.Point(225, 71)
        Me.RGD_VAL_LPlanet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_LPlanet.Name = "RGD_VAL_LPlanet"
        Me.RGD_VAL_LPlanet.Size = New System.Drawing.Size(84, 20)
        Me.RGD_VAL_LPlanet.TabIndex = 1250
        Me.RGD_VAL_LPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_RE.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_RE.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_RE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_RE.Location = New System.Drawing.Point(237, 270)
        Me.RGD_VAL_RE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_RE.Name = "RGD_VAL_RE"
        Me.RGD_VAL_RE.Size = New System.Drawing.Size(73, 20)
        Me.RGD_VAL_RE.TabIndex = 1260
        Me.RGD_VAL_RE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_CZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_CZ.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_CZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_CZ.Location = New System.Drawing.Point(237, 244)
        Me.RGD_VAL_CZ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_CZ.Name = "RGD_VAL_CZ"
        Me.RGD_VAL_CZ.Size = New System.Drawing.Size(73, 20)
        Me.RGD_VAL_CZ.TabIndex = 1259
        Me.RGD_VAL_CZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_POI.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_POI.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_POI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_POI.Location = New System.Drawing.Point(237, 218)
        Me.RGD_VAL_POI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_POI.Name = "RGD_VAL_POI"
        Me.RGD_VAL_POI.Size = New System.Drawing.Size(73, 20)
        Me.RGD_VAL_POI.TabIndex = 1256
        Me.RGD_VAL_POI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Black.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Black.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Black.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Black.Location = New System.Drawing.Point(237, 192)
        Me.RGD_VAL_Black.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Black.Name = "RGD_VAL_Black"
        Me.RGD_VAL_Black.Size = New System.Drawing.Size(73, 20)
        Me.RGD_VAL_Black.TabIndex = 1255
        Me.RGD_VAL_Black.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Outf.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Outf.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Outf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Outf.Location = New System.Drawing.Point(237, 140)
        Me.RGD_VAL_Outf.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Outf.Name = "RGD_VAL_Outf"
        Me.RGD_VAL_Outf.Size = New System.Drawing.Size(73, 20)
        Me.RGD_VAL_Outf.TabIndex = 1249
        Me.RGD_VAL_Outf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_VAL_Ship.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_VAL_Ship.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_VAL_Ship.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_VAL_Ship.Location = New System.Drawing.Point(237, 166)
        Me.RGD_VAL_Ship.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_VAL_Ship.Name = "RGD_VAL_Ship"
        Me.RGD_VAL_Ship.Size = New System.Drawing.Size(73, 20)
        Me.RGD_VAL_Ship.TabIndex = 1254
        Me.RGD_VAL_Ship.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RGD_TXT_RE.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_RE.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_RE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_RE.Location = New System.Drawing.Point(6, 270)
        Me.RGD_TXT_RE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_RE.Name = "RGD_TXT_RE"
        Me.RGD_TXT_RE.Size = New System.Drawing.Size(245, 20)
        Me.RGD_TXT_RE.TabIndex = 1258
        Me.RGD_TXT_RE.Text = "RESOURCE EXTRACTION"
        Me.RGD_TXT_RE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_CZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_CZ.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_CZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_CZ.Location = New System.Drawing.Point(6, 244)
        Me.RGD_TXT_CZ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_CZ.Name = "RGD_TXT_CZ"
        Me.RGD_TXT_CZ.Size = New System.Drawing.Size(245, 20)
        Me.RGD_TXT_CZ.TabIndex = 1257
        Me.RGD_TXT_CZ.Text = "COMBAT ZONE"
        Me.RGD_TXT_CZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_POI.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_POI.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_POI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_POI.Location = New System.Drawing.Point(6, 218)
        Me.RGD_TXT_POI.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_POI.Name = "RGD_TXT_POI"
        Me.RGD_TXT_POI.Size = New System.Drawing.Size(245, 20)
        Me.RGD_TXT_POI.TabIndex = 1248
        Me.RGD_TXT_POI.Text = "POINT OF INTEREST"
        Me.RGD_TXT_POI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_Location_Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_Location_Label.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_Location_Label.ForeColor = System.Drawing.Color.Black
        Me.RGD_Location_Label.Location = New System.Drawing.Point(6, 17)
        Me.RGD_Location_Label.Name = "RGD_Location_Label"
        Me.RGD_Location_Label.Size = New System.Drawing.Size(304, 20)
        Me.RGD_Location_Label.TabIndex = 219
        Me.RGD_Location_Label.Text = "LOCATION SUMMARY"
        Me.RGD_Location_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RGD_TXT_Black.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Black.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Black.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Black.Location = New System.Drawing.Point(6, 192)
        Me.RGD_TXT_Black.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Black.Name = "RGD_TXT_Black"
        Me.RGD_TXT_Black.Size = New System.Drawing.Size(245, 20)
        Me.RGD_TXT_Black.TabIndex = 1247
        Me.RGD_TXT_Black.Text = "BLACKMARKET"
        Me.RGD_TXT_Black.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Outf.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Outf.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Outf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Outf.Location = New System.Drawing.Point(6, 140)
        Me.RGD_TXT_Outf.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Outf.Name = "RGD_TXT_Outf"
        Me.RGD_TXT_Outf.Size = New System.Drawing.Size(245, 20)
        Me.RGD_TXT_Outf.TabIndex = 1239
        Me.RGD_TXT_Outf.Text = "OUTFITTING"
        Me.RGD_TXT_Outf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Ship.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Ship.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Ship.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Ship.Location = New System.Drawing.Point(6, 166)
        Me.RGD_TXT_Ship.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Ship.Name = "RGD_TXT_Ship"
        Me.RGD_TXT_Ship.Size = New System.Drawing.Size(245, 20)
        Me.RGD_TXT_Ship.TabIndex = 1246
        Me.RGD_TXT_Ship.Text = "SHIPYARD"
        Me.RGD_TXT_Ship.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_Space.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_Space.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_Space.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_Space.Location = New System.Drawing.Point(6, 45)
        Me.RGD_TXT_Space.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_Space.Name = "RGD_TXT_Space"
        Me.RGD_TXT_Space.Size = New System.Drawing.Size(225, 20)
        Me.RGD_TXT_Space.TabIndex = 1245
        Me.RGD_TXT_Space.Text = "SPACE"
        Me.RGD_TXT_Space.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_TXT_LPlanet.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.RGD_TXT_LPlanet.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_TXT_LPlanet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_TXT_LPlanet.Location = New System.Drawing.Point(6, 71)
        Me.RGD_TXT_LPlanet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_TXT_LPlanet.Name = "RGD_TXT_LPlanet"
        Me.RGD_TXT_LPlanet.Size = New System.Drawing.Size(225, 20)
        Me.RGD_TXT_LPlanet.TabIndex = 1240
        Me.RGD_TXT_LPlanet.Text = "PLANETARY"
        Me.RGD_TXT_LPlanet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RGD_Type_Label.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RGD_Type_Label.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RGD_Type_Label.ForeColor = System.Drawing.Color.Black
        Me.RGD_Type_Label.Location = New System.Drawing.Point(6, 114)
        Me.RGD_Type_Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.RGD_Type_Label.Name = "RGD_Type_Label"
        Me.RGD_Type_Label.Size = New System.Drawing.Size(304, 20)
        Me.RGD_Type_Label.TabIndex = 1244
        Me.RGD_Type_Label.Text = "LOCATION TYPE"
        Me.RGD_Type_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BTN_Summary.BackColor = System.Drawing.Color.Black
        Me.BTN_Summary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_Summary.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_Summary.ForeColor = System.Drawing.Color.White
        Me.BTN_Summary.Location = New System.Drawing.Point(977, 518)
        Me.BTN_Summary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_Summary.Name = "BTN_Summary"
        Me.BTN_Summary.Size = New System.Drawing.Size(223, 20)
        Me.BTN_Summary.TabIndex = 1223
        Me.BTN_Summary.Text = "REGION SUMMARY"
        Me.BTN_Summary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(140, 68)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(1059, 3)
        Me.Label17.TabIndex = 1461
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.FRM_SSD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FRM_SSD.BackColor = System.Drawing.Color.Black
        Me.FRM_SSD.Controls.Add(Me.SSD_LB_Data)
        Me.FRM_SSD.Controls.Add(Me.TB_Pop)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Population)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_Population)
        Me.FRM_SSD.Controls.Add(Me.Label3)
        Me.FRM_SSD.Controls.Add(Me.SSD_BTN_Factions)
        Me.FRM_SSD.Controls.Add(Me.SSD_Pic_Standby)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS9)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS8)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS7)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS6)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS5)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS4)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS3)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS2)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LS1)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Allegiance)
        Me.FRM_SSD.Controls.Add(Me.SSD_BTN_DeleteUnregistered)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc9)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc8)
        Me.FRM_SSD.Controls.Add(Me.SSD_BTN_SetBookmark)
        Me.FRM_SSD.Controls.Add(Me.SSD_BTN_SetRegionCenter)
        Me.FRM_SSD.Controls.Add(Me.SSD_BTN_SetDestination)
        Me.FRM_SSD.Controls.Add(Me.SSD_SB_Locs)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc7)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc6)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemEco)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc5)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemEco)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc4)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemFaction)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc3)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemFaction)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc2)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemFState)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Loc1)
        Me.FRM_SSD.Controls.Add(Me.SSD_HighLightRow)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemFState)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemSec)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemSec)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemGov)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemGov)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SystemAllegiance)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SystemAllegiance)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_LVisit)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_LVisit)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Scoopable)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_Scoopable)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Visits)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_NoVisits)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_SOK)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_SOK)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_StarClass)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_StarClass)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Star)
        Me.FRM_SSD.Controls.Add(Me.SSD_TXT_StarSystemName)
        Me.FRM_SSD.Controls.Add(Me.Label5)
        Me.FRM_SSD.Controls.Add(Me.SSD_Value_Coordinates)
        Me.FRM_SSD.Controls.Add(Me.SSD_BTN_InnerLocs)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc9)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc8)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc7)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc6)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc5)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc4)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc3)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc2)
        Me.FRM_SSD.Controls.Add(Me.SSD_BTN_Highlight)
        Me.FRM_SSD.Controls.Add(Me.SSD_PIC_Loc1)
        Me.FRM_SSD.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_SSD.Location = New System.Drawing.Point(12, 541)
        Me.FRM_SSD.Name = "FRM_SSD"
        Me.FRM_SSD.Size = New System.Drawing.Size(844, 322)
        Me.FRM_SSD.TabIndex = 1463
        Me.FRM_SSD.TabStop = False
        Me.SSD_LB_Data.BackColor = System.Drawing.Color.Black
        Me.SSD_LB_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SSD_LB_Data.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_LB_Data.ForeColor = System.Drawing.Color.White
        Me.SSD_LB_Data.FormattingEnabled = True
        Me.SSD_LB_Data.ItemHeight = 17
        Me.SSD_LB_Data.Location = New System.Drawing.Point(12, 55)
        Me.SSD_LB_Data.Name = "SSD_LB_Data"
        Me.SSD_LB_Data.Size = New System.Drawing.Size(217, 2)
        Me.SSD_LB_Data.TabIndex = 1784
        Me.TB_Pop.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.TB_Pop.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TB_Pop.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TB_Pop.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Pop.ForeColor = System.Drawing.Color.White
        Me.TB_Pop.Location = New System.Drawing.Point(369, 295)
        Me.TB_Pop.Multiline = True
        Me.TB_Pop.Name = "TB_Pop"
        Me.TB_Pop.Size = New System.Drawing.Size(114, 16)
        Me.TB_Pop.TabIndex = 1692
        Me.SSD_Value_Population.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_Population.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_Population.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SSD_Value_Population.Location = New System.Drawing.Point(366, 295)
        Me.SSD_Value_Population.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_Population.Name = "SSD_Value_Population"
        Me.SSD_Value_Population.Size = New System.Drawing.Size(117, 18)
        Me.SSD_Value_Population.TabIndex = 1975
        Me.SSD_Value_Population.Text = "22,8 MILLIARDEN"
        Me.SSD_Value_Population.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SSD_TXT_Population.BackColor = System.Drawing.Color.Black
        Me.SSD_TXT_Population.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_TXT_Population.ForeColor = System.Drawing.Color.White
        Me.SSD_TXT_Population.Location = New System.Drawing.Point(366, 275)
        Me.SSD_TXT_Population.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_TXT_Population.Name = "SSD_TXT_Population"
        Me.SSD_TXT_Population.Size = New System.Drawing.Size(117, 20)
        Me.SSD_TXT_Population.TabIndex = 1974
        Me.SSD_TXT_Population.Text = "POPULATION"
        Me.SSD_TXT_Population.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(501, 73)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(336, 1)
        Me.Label3.TabIndex = 1973
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SSD_BTN_Factions.BackColor = System.Drawing.Color.Black
        Me.SSD_BTN_Factions.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSD_BTN_Factions.ForeColor = System.Drawing.Color.White
        Me.SSD_BTN_Factions.Location = New System.Drawing.Point(669, 55)
        Me.SSD_BTN_Factions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_BTN_Factions.Name = "SSD_BTN_Factions"
        Me.SSD_BTN_Factions.Size = New System.Drawing.Size(168, 18)
        Me.SSD_BTN_Factions.TabIndex = 1972
        Me.SSD_BTN_Factions.Text = "FACTIONS"
        Me.SSD_BTN_Factions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SSD_Pic_Standby.BackColor = System.Drawing.Color.Transparent
        Me.SSD_Pic_Standby.Image = CType(resources.GetObject("SSD_Pic_Standby.Image"), System.Drawing.Image)
        Me.SSD_Pic_Standby.Location = New System.Drawing.Point(701, 14)
        Me.SSD_Pic_Standby.Name = "SSD_Pic_Standby"
        Me.SSD_Pic_Standby.Size = New System.Drawing.Size(24, 24)
        Me.SSD_Pic_Standby.TabIndex = 1971
        Me.SSD_Pic_Standby.TabStop = False
        Me.SSD_Value_LS9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS9.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS9.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS9.Location = New System.Drawing.Point(734, 287)
        Me.SSD_Value_LS9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS9.Name = "SSD_Value_LS9"
        Me.SSD_Value_LS9.Size = New System.Drawing.Size(83, 20)
        Me.SSD_Value_LS9.TabIndex = 1968
        Me.SSD_Value_LS9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SSD_Value_LS8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS8.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS8.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS8.Location = New System.Drawing.Point(734, 261)
        Me.SSD_Value_LS8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS8.Name = "SSD_Value_LS8"
        Me.SSD_Value_LS8.Size = New System.Drawing.Size(83, 20)
        Me.SSD_Value_LS8.TabIndex = 1967
        Me.SSD_Value_LS8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SSD_Value_LS7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS7.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS7.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS7.Location = New System.Drawing.Point(734, 235)
        Me.SSD_Value_LS7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS7.Name = "SSD_Value_LS7"
        Me.SSD_Value_LS7.Size = New System.Drawing.Size(83, 20)
        Me.SSD_Value_LS7.TabIndex = 1966
        Me.SSD_Value_LS7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SSD_Value_LS6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS6.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS6.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS6.Location = New System.Drawing.Point(734, 209)
        Me.SSD_Value_LS6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS6.Name = "SSD_Value_LS6"
        Me.SSD_Value_LS6.Size = New System.Drawing.Size(83, 20)
        Me.SSD_Value_LS6.TabIndex = 1965
        Me.SSD_Value_LS6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SSD_Value_LS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS5.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS5.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS5.Location = New System.Drawing.Point(734, 183)
        Me.SSD_Value_LS5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS5.Name = "SSD_Value_LS5"
        Me.SSD_Value_LS5.Size = New System.Drawing.Size(83, 20)
        Me.SSD_Value_LS5.TabIndex = 1964
        Me.SSD_Value_LS5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SSD_Value_LS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS4.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS4.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS4.Location = New System.Drawing.Point(734, 157)
        Me.SSD_Value_LS4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS4.Name = "SSD_Value_LS4"
        Me.SSD_Value_LS4.Size = New System.Drawing.Size(83, 20)
        Me.SSD_Value_LS4.TabIndex = 1963
        Me.SSD_Value_LS4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SSD_Value_LS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS3.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS3.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS3.Location = New System.Drawing.Point(734, 131)
        Me.SSD_Value_LS3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS3.Name = "SSD_Value_LS3"
        Me.SSD_Value_LS3.Size = New System.Drawing.Size(83, 20)
        Me.SSD_Value_LS3.TabIndex = 1962
        Me.SSD_Value_LS3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SSD_Value_LS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS2.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS2.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS2.Location = New System.Drawing.Point(734, 105)
        Me.SSD_Value_LS2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS2.Name = "SSD_Value_LS2"
        Me.SSD_Value_LS2.Size = New System.Drawing.Size(83, 20)
        Me.SSD_Value_LS2.TabIndex = 1961
        Me.SSD_Value_LS2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SSD_Value_LS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SSD_Value_LS1.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SSD_Value_LS1.ForeColor = System.Drawing.Color.White
        Me.SSD_Value_LS1.Location = New System.Drawing.Point(734, 79)
        Me.SSD_Value_LS1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SSD_Value_LS1.Name = "SSD_Value_LS1"
        Me.SSD_Value_LS1.Size = New System.Drawing.Size(84, 20)
    End Sub

End Class
