Partial Class Panel_Options
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'LB_Panels
        '
        Me.LB_Panels.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB_Panels.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Panels.ForeColor = System.Drawing.Color.White
        Me.LB_Panels.FormattingEnabled = True
        Me.LB_Panels.ItemHeight = 25
        Me.LB_Panels.Location = New System.Drawing.Point(15, 385)
        Me.LB_Panels.Name = "LB_Panels"
        Me.LB_Panels.Size = New System.Drawing.Size(220, 2)
        Me.LB_Panels.TabIndex = 1362
        '
        'Label_Overlap
        '
        Me.Label_Overlap.BackColor = System.Drawing.Color.Black
        Me.Label_Overlap.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Overlap.ForeColor = System.Drawing.Color.White
        Me.Label_Overlap.Location = New System.Drawing.Point(284, 356)
        Me.Label_Overlap.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Overlap.Name = "Label_Overlap"
        Me.Label_Overlap.Size = New System.Drawing.Size(435, 23)
        Me.Label_Overlap.TabIndex = 1376
        Me.Label_Overlap.Text = "ALLOW DISPLAY OF MULTIPLE PANELS SIMULTANEOUSLY"
        Me.Label_Overlap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_Overlap
        '
        Me.OPT_Overlap.BackColor = System.Drawing.Color.Black
        Me.OPT_Overlap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_Overlap.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Overlap.ForeColor = System.Drawing.Color.Black
        Me.OPT_Overlap.Location = New System.Drawing.Point(262, 360)
        Me.OPT_Overlap.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_Overlap.Name = "OPT_Overlap"
        Me.OPT_Overlap.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_Overlap.Size = New System.Drawing.Size(14, 14)
        Me.OPT_Overlap.TabIndex = 1377
        Me.OPT_Overlap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_HideDelay
        '
        Me.Label_HideDelay.BackColor = System.Drawing.Color.Black
        Me.Label_HideDelay.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_HideDelay.ForeColor = System.Drawing.Color.White
        Me.Label_HideDelay.Location = New System.Drawing.Point(399, 56)
        Me.Label_HideDelay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_HideDelay.Name = "Label_HideDelay"
        Me.Label_HideDelay.Size = New System.Drawing.Size(133, 23)
        Me.Label_HideDelay.TabIndex = 1375
        Me.Label_HideDelay.Text = "HIDE"
        Me.Label_HideDelay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_HideDelayMinus
        '
        Me.Label_HideDelayMinus.BackColor = System.Drawing.Color.Black
        Me.Label_HideDelayMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label_HideDelayMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_HideDelayMinus.Location = New System.Drawing.Point(535, 54)
        Me.Label_HideDelayMinus.Name = "Label_HideDelayMinus"
        Me.Label_HideDelayMinus.Size = New System.Drawing.Size(33, 27)
        Me.Label_HideDelayMinus.TabIndex = 1373
        Me.Label_HideDelayMinus.Text = "t"
        Me.Label_HideDelayMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_HideDelayPlus
        '
        Me.Label_HideDelayPlus.BackColor = System.Drawing.Color.Black
        Me.Label_HideDelayPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label_HideDelayPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_HideDelayPlus.Location = New System.Drawing.Point(698, 54)
        Me.Label_HideDelayPlus.Name = "Label_HideDelayPlus"
        Me.Label_HideDelayPlus.Size = New System.Drawing.Size(34, 27)
        Me.Label_HideDelayPlus.TabIndex = 1372
        Me.Label_HideDelayPlus.Text = "u"
        Me.Label_HideDelayPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_HideDelay
        '
        Me.Value_HideDelay.BackColor = System.Drawing.Color.Black
        Me.Value_HideDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_HideDelay.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_HideDelay.ForeColor = System.Drawing.Color.White
        Me.Value_HideDelay.Location = New System.Drawing.Point(569, 56)
        Me.Value_HideDelay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_HideDelay.Name = "Value_HideDelay"
        Me.Value_HideDelay.Size = New System.Drawing.Size(126, 23)
        Me.Value_HideDelay.TabIndex = 1371
        Me.Value_HideDelay.Text = "10 SECONDS"
        Me.Value_HideDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ShowDelayMinus
        '
        Me.Label_ShowDelayMinus.BackColor = System.Drawing.Color.Black
        Me.Label_ShowDelayMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label_ShowDelayMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_ShowDelayMinus.Location = New System.Drawing.Point(535, 24)
        Me.Label_ShowDelayMinus.Name = "Label_ShowDelayMinus"
        Me.Label_ShowDelayMinus.Size = New System.Drawing.Size(33, 27)
        Me.Label_ShowDelayMinus.TabIndex = 1370
        Me.Label_ShowDelayMinus.Text = "t"
        Me.Label_ShowDelayMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_ShowDelayPlus
        '
        Me.Label_ShowDelayPlus.BackColor = System.Drawing.Color.Black
        Me.Label_ShowDelayPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label_ShowDelayPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label_ShowDelayPlus.Location = New System.Drawing.Point(698, 24)
        Me.Label_ShowDelayPlus.Name = "Label_ShowDelayPlus"
        Me.Label_ShowDelayPlus.Size = New System.Drawing.Size(34, 27)
        Me.Label_ShowDelayPlus.TabIndex = 1369
        Me.Label_ShowDelayPlus.Text = "u"
        Me.Label_ShowDelayPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ShowDelay
        '
        Me.Value_ShowDelay.BackColor = System.Drawing.Color.Black
        Me.Value_ShowDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ShowDelay.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ShowDelay.ForeColor = System.Drawing.Color.White
        Me.Value_ShowDelay.Location = New System.Drawing.Point(569, 26)
        Me.Value_ShowDelay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ShowDelay.Name = "Value_ShowDelay"
        Me.Value_ShowDelay.Size = New System.Drawing.Size(126, 23)
        Me.Value_ShowDelay.TabIndex = 1368
        Me.Value_ShowDelay.Text = "10 SECONDS"
        Me.Value_ShowDelay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Y
        '
        Me.Label_Y.BackColor = System.Drawing.Color.Black
        Me.Label_Y.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Y.ForeColor = System.Drawing.Color.White
        Me.Label_Y.Location = New System.Drawing.Point(129, 403)
        Me.Label_Y.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_Y.Name = "Label_Y"
        Me.Label_Y.Size = New System.Drawing.Size(30, 23)
        Me.Label_Y.TabIndex = 1328
        Me.Label_Y.Text = "Y"
        Me.Label_Y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_Y
        '
        Me.Value_Y.BackColor = System.Drawing.Color.Black
        Me.Value_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_Y.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_Y.ForeColor = System.Drawing.Color.White
        Me.Value_Y.Location = New System.Drawing.Point(167, 403)
        Me.Value_Y.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_Y.Name = "Value_Y"
        Me.Value_Y.Size = New System.Drawing.Size(68, 23)
        Me.Value_Y.TabIndex = 1327
        Me.Value_Y.Text = "255"
        Me.Value_Y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Value_X
        '
        Me.Value_X.BackColor = System.Drawing.Color.Black
        Me.Value_X.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_X.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_X.ForeColor = System.Drawing.Color.White
        Me.Value_X.Location = New System.Drawing.Point(53, 403)
        Me.Value_X.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_X.Name = "Value_X"
        Me.Value_X.Size = New System.Drawing.Size(68, 23)
        Me.Value_X.TabIndex = 1325
        Me.Value_X.Text = "255"
        Me.Value_X.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_X
        '
        Me.Label_X.BackColor = System.Drawing.Color.Black
        Me.Label_X.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_X.ForeColor = System.Drawing.Color.White
        Me.Label_X.Location = New System.Drawing.Point(15, 403)
        Me.Label_X.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_X.Name = "Label_X"
        Me.Label_X.Size = New System.Drawing.Size(30, 23)
        Me.Label_X.TabIndex = 1324
        Me.Label_X.Text = "X"
        Me.Label_X.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_PanelPosition
        '
        Me.Label_PanelPosition.BackColor = System.Drawing.Color.Black
        Me.Label_PanelPosition.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PanelPosition.ForeColor = System.Drawing.Color.White
        Me.Label_PanelPosition.Location = New System.Drawing.Point(15, 336)
        Me.Label_PanelPosition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_PanelPosition.Name = "Label_PanelPosition"
        Me.Label_PanelPosition.Size = New System.Drawing.Size(220, 23)
        Me.Label_PanelPosition.TabIndex = 1323
        Me.Label_PanelPosition.Text = "PANEL POSITION"
        Me.Label_PanelPosition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_PanelPosition
        '
        Me.BTN_PanelPosition.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_PanelPosition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_PanelPosition.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_PanelPosition.ForeColor = System.Drawing.Color.Black
        Me.BTN_PanelPosition.Location = New System.Drawing.Point(15, 360)
        Me.BTN_PanelPosition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_PanelPosition.Name = "BTN_PanelPosition"
        Me.BTN_PanelPosition.Size = New System.Drawing.Size(220, 30)
        Me.BTN_PanelPosition.TabIndex = 1321
        Me.BTN_PanelPosition.Text = "SELECT"
        Me.BTN_PanelPosition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ShowDelay
        '
        Me.Label_ShowDelay.BackColor = System.Drawing.Color.Black
        Me.Label_ShowDelay.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ShowDelay.ForeColor = System.Drawing.Color.White
        Me.Label_ShowDelay.Location = New System.Drawing.Point(392, 27)
        Me.Label_ShowDelay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ShowDelay.Name = "Label_ShowDelay"
        Me.Label_ShowDelay.Size = New System.Drawing.Size(141, 23)
        Me.Label_ShowDelay.TabIndex = 1374
        Me.Label_ShowDelay.Text = "SHOW"
        Me.Label_ShowDelay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OPT_AD_Trade
        '
        Me.OPT_AD_Trade.BackColor = System.Drawing.Color.Black
        Me.OPT_AD_Trade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_AD_Trade.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_AD_Trade.ForeColor = System.Drawing.Color.Black
        Me.OPT_AD_Trade.Location = New System.Drawing.Point(17, 30)
        Me.OPT_AD_Trade.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_AD_Trade.Name = "OPT_AD_Trade"
        Me.OPT_AD_Trade.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_AD_Trade.Size = New System.Drawing.Size(14, 14)
        Me.OPT_AD_Trade.TabIndex = 461
        Me.OPT_AD_Trade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_AD_Trade
        '
        Me.Label_AD_Trade.BackColor = System.Drawing.Color.Black
        Me.Label_AD_Trade.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AD_Trade.ForeColor = System.Drawing.Color.White
        Me.Label_AD_Trade.Location = New System.Drawing.Point(39, 26)
        Me.Label_AD_Trade.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_AD_Trade.Name = "Label_AD_Trade"
        Me.Label_AD_Trade.Size = New System.Drawing.Size(681, 23)
        Me.Label_AD_Trade.TabIndex = 460
        Me.Label_AD_Trade.Text = "AUTO-SELECT BEST PROFIT DESTINATION"
        Me.Label_AD_Trade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADPad
        '
        Me.OPT_ADPad.BackColor = System.Drawing.Color.Black
        Me.OPT_ADPad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADPad.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADPad.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADPad.Location = New System.Drawing.Point(56, 60)
        Me.OPT_ADPad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADPad.Name = "OPT_ADPad"
        Me.OPT_ADPad.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADPad.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADPad.TabIndex = 466
        Me.OPT_ADPad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADPad
        '
        Me.Label_ADPad.BackColor = System.Drawing.Color.Black
        Me.Label_ADPad.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADPad.ForeColor = System.Drawing.Color.White
        Me.Label_ADPad.Location = New System.Drawing.Point(78, 56)
        Me.Label_ADPad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADPad.Name = "Label_ADPad"
        Me.Label_ADPad.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADPad.TabIndex = 465
        Me.Label_ADPad.Text = "MARKET MINIMUM PAD SIZE"
        Me.Label_ADPad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADStar
        '
        Me.OPT_ADStar.BackColor = System.Drawing.Color.Black
        Me.OPT_ADStar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADStar.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADStar.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADStar.Location = New System.Drawing.Point(56, 90)
        Me.OPT_ADStar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADStar.Name = "OPT_ADStar"
        Me.OPT_ADStar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADStar.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADStar.TabIndex = 468
        Me.OPT_ADStar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADStar
        '
        Me.Label_ADStar.BackColor = System.Drawing.Color.Black
        Me.Label_ADStar.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADStar.ForeColor = System.Drawing.Color.White
        Me.Label_ADStar.Location = New System.Drawing.Point(78, 86)
        Me.Label_ADStar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADStar.Name = "Label_ADStar"
        Me.Label_ADStar.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADStar.TabIndex = 467
        Me.Label_ADStar.Text = "MARKET DISTANCE FROM STAR"
        Me.Label_ADStar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADLocation
        '
        Me.OPT_ADLocation.BackColor = System.Drawing.Color.Black
        Me.OPT_ADLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADLocation.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADLocation.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADLocation.Location = New System.Drawing.Point(56, 120)
        Me.OPT_ADLocation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADLocation.Name = "OPT_ADLocation"
        Me.OPT_ADLocation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADLocation.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADLocation.TabIndex = 472
        Me.OPT_ADLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADLocation
        '
        Me.Label_ADLocation.BackColor = System.Drawing.Color.Black
        Me.Label_ADLocation.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADLocation.ForeColor = System.Drawing.Color.White
        Me.Label_ADLocation.Location = New System.Drawing.Point(78, 116)
        Me.Label_ADLocation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADLocation.Name = "Label_ADLocation"
        Me.Label_ADLocation.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADLocation.TabIndex = 471
        Me.Label_ADLocation.Text = "MARKET LOCATION"
        Me.Label_ADLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADStock
        '
        Me.OPT_ADStock.BackColor = System.Drawing.Color.Black
        Me.OPT_ADStock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADStock.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADStock.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADStock.Location = New System.Drawing.Point(56, 150)
        Me.OPT_ADStock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADStock.Name = "OPT_ADStock"
        Me.OPT_ADStock.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADStock.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADStock.TabIndex = 474
        Me.OPT_ADStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADStock
        '
        Me.Label_ADStock.BackColor = System.Drawing.Color.Black
        Me.Label_ADStock.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADStock.ForeColor = System.Drawing.Color.White
        Me.Label_ADStock.Location = New System.Drawing.Point(78, 146)
        Me.Label_ADStock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADStock.Name = "Label_ADStock"
        Me.Label_ADStock.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADStock.TabIndex = 473
        Me.Label_ADStock.Text = "MARKET MINIMUM STOCK"
        Me.Label_ADStock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADSecurity
        '
        Me.OPT_ADSecurity.BackColor = System.Drawing.Color.Black
        Me.OPT_ADSecurity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADSecurity.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADSecurity.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADSecurity.Location = New System.Drawing.Point(56, 270)
        Me.OPT_ADSecurity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADSecurity.Name = "OPT_ADSecurity"
        Me.OPT_ADSecurity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADSecurity.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADSecurity.TabIndex = 476
        Me.OPT_ADSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADSecurity
        '
        Me.Label_ADSecurity.BackColor = System.Drawing.Color.Black
        Me.Label_ADSecurity.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADSecurity.ForeColor = System.Drawing.Color.White
        Me.Label_ADSecurity.Location = New System.Drawing.Point(78, 266)
        Me.Label_ADSecurity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADSecurity.Name = "Label_ADSecurity"
        Me.Label_ADSecurity.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADSecurity.TabIndex = 475
        Me.Label_ADSecurity.Text = "STAR SYSTEM SECURITY"
        Me.Label_ADSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FRM_AutoDestination
        '
        Me.FRM_AutoDestination.BackColor = System.Drawing.Color.Black
        Me.FRM_AutoDestination.Controls.Add(Me.Label_AD_DestinationToFile)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_AD_DestinationToFile)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_ADCommodityFilter)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADCommodities)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADCommodities)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_DiscountMinus)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_DiscountPlus)
        Me.FRM_AutoDestination.Controls.Add(Me.Value_ADDiscount)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADDiscount)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADDiscount)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_ProfitMinus)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_ProfitPlus)
        Me.FRM_AutoDestination.Controls.Add(Me.Value_ADProfit)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADProfit)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADProfit)
        Me.FRM_AutoDestination.Controls.Add(Me.LB_AD)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_ADFaction)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADFaction)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADFaction)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_ADAllegiance)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_ADSecurity)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_AD_Exploration)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_AD_Exploration)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_AD_Missions)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_AD_Missions)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_ADEco)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADEco)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADEco)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADAllegiance)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADAllegiance)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_StockMinus)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_StockPlus)
        Me.FRM_AutoDestination.Controls.Add(Me.Value_ADStock)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_LocationMinus)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_LocationPlus)
        Me.FRM_AutoDestination.Controls.Add(Me.Value_ADLocation)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_StarMinus)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_StarPlus)
        Me.FRM_AutoDestination.Controls.Add(Me.Value_ADStar)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_PadMinus)
        Me.FRM_AutoDestination.Controls.Add(Me.BTN_PadPlus)
        Me.FRM_AutoDestination.Controls.Add(Me.Value_ADPad)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADSecurity)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADSecurity)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADStock)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADStock)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADLocation)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADLocation)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADStar)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADStar)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_ADPad)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_ADPad)
        Me.FRM_AutoDestination.Controls.Add(Me.Label_AD_Trade)
        Me.FRM_AutoDestination.Controls.Add(Me.OPT_AD_Trade)
        Me.FRM_AutoDestination.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FRM_AutoDestination.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FRM_AutoDestination.Location = New System.Drawing.Point(225, 30)
        Me.FRM_AutoDestination.Name = "FRM_AutoDestination"
        Me.FRM_AutoDestination.Size = New System.Drawing.Size(733, 484)
        Me.FRM_AutoDestination.TabIndex = 1307
        Me.FRM_AutoDestination.TabStop = False
        Me.FRM_AutoDestination.Text = " AUTO-DESTINATION "
        '
        'Label_AD_DestinationToFile
        '
        Me.Label_AD_DestinationToFile.BackColor = System.Drawing.Color.Black
        Me.Label_AD_DestinationToFile.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AD_DestinationToFile.ForeColor = System.Drawing.Color.White
        Me.Label_AD_DestinationToFile.Location = New System.Drawing.Point(39, 452)
        Me.Label_AD_DestinationToFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_AD_DestinationToFile.Name = "Label_AD_DestinationToFile"
        Me.Label_AD_DestinationToFile.Size = New System.Drawing.Size(492, 23)
        Me.Label_AD_DestinationToFile.TabIndex = 1380
        Me.Label_AD_DestinationToFile.Text = "EXPORT DESTINATION TO FILE"
        Me.Label_AD_DestinationToFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_AD_DestinationToFile
        '
        Me.OPT_AD_DestinationToFile.BackColor = System.Drawing.Color.Black
        Me.OPT_AD_DestinationToFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_AD_DestinationToFile.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_AD_DestinationToFile.ForeColor = System.Drawing.Color.Black
        Me.OPT_AD_DestinationToFile.Location = New System.Drawing.Point(17, 456)
        Me.OPT_AD_DestinationToFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_AD_DestinationToFile.Name = "OPT_AD_DestinationToFile"
        Me.OPT_AD_DestinationToFile.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_AD_DestinationToFile.Size = New System.Drawing.Size(14, 14)
        Me.OPT_AD_DestinationToFile.TabIndex = 1381
        Me.OPT_AD_DestinationToFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ADCommodityFilter
        '
        Me.BTN_ADCommodityFilter.BackColor = System.Drawing.Color.Black
        Me.BTN_ADCommodityFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ADCommodityFilter.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ADCommodityFilter.ForeColor = System.Drawing.Color.White
        Me.BTN_ADCommodityFilter.Location = New System.Drawing.Point(538, 356)
        Me.BTN_ADCommodityFilter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ADCommodityFilter.Name = "BTN_ADCommodityFilter"
        Me.BTN_ADCommodityFilter.Size = New System.Drawing.Size(141, 23)
        Me.BTN_ADCommodityFilter.TabIndex = 1379
        Me.BTN_ADCommodityFilter.Text = "SELECT"
        Me.BTN_ADCommodityFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADCommodities
        '
        Me.Label_ADCommodities.BackColor = System.Drawing.Color.Black
        Me.Label_ADCommodities.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADCommodities.ForeColor = System.Drawing.Color.White
        Me.Label_ADCommodities.Location = New System.Drawing.Point(78, 356)
        Me.Label_ADCommodities.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADCommodities.Name = "Label_ADCommodities"
        Me.Label_ADCommodities.Size = New System.Drawing.Size(454, 23)
        Me.Label_ADCommodities.TabIndex = 1377
        Me.Label_ADCommodities.Text = "APPLY MANUAL COMMODITY FILTER FROM ROUTES"
        Me.Label_ADCommodities.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADCommodities
        '
        Me.OPT_ADCommodities.BackColor = System.Drawing.Color.Black
        Me.OPT_ADCommodities.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADCommodities.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADCommodities.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADCommodities.Location = New System.Drawing.Point(56, 360)
        Me.OPT_ADCommodities.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADCommodities.Name = "OPT_ADCommodities"
        Me.OPT_ADCommodities.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADCommodities.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADCommodities.TabIndex = 1378
        Me.OPT_ADCommodities.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_DiscountMinus
        '
        Me.BTN_DiscountMinus.BackColor = System.Drawing.Color.Black
        Me.BTN_DiscountMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_DiscountMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_DiscountMinus.Location = New System.Drawing.Point(497, 205)
        Me.BTN_DiscountMinus.Name = "BTN_DiscountMinus"
        Me.BTN_DiscountMinus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_DiscountMinus.TabIndex = 1376
        Me.BTN_DiscountMinus.Text = "t"
        Me.BTN_DiscountMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_DiscountPlus
        '
        Me.BTN_DiscountPlus.BackColor = System.Drawing.Color.Black
        Me.BTN_DiscountPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_DiscountPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_DiscountPlus.Location = New System.Drawing.Point(686, 205)
        Me.BTN_DiscountPlus.Name = "BTN_DiscountPlus"
        Me.BTN_DiscountPlus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_DiscountPlus.TabIndex = 1375
        Me.BTN_DiscountPlus.Text = "u"
        Me.BTN_DiscountPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ADDiscount
        '
        Me.Value_ADDiscount.BackColor = System.Drawing.Color.Black
        Me.Value_ADDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ADDiscount.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ADDiscount.ForeColor = System.Drawing.Color.White
        Me.Value_ADDiscount.Location = New System.Drawing.Point(538, 206)
        Me.Value_ADDiscount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ADDiscount.Name = "Value_ADDiscount"
        Me.Value_ADDiscount.Size = New System.Drawing.Size(141, 23)
        Me.Value_ADDiscount.TabIndex = 1374
        Me.Value_ADDiscount.Text = "10.000 UNITS"
        Me.Value_ADDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADDiscount
        '
        Me.Label_ADDiscount.BackColor = System.Drawing.Color.Black
        Me.Label_ADDiscount.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADDiscount.ForeColor = System.Drawing.Color.White
        Me.Label_ADDiscount.Location = New System.Drawing.Point(78, 206)
        Me.Label_ADDiscount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADDiscount.Name = "Label_ADDiscount"
        Me.Label_ADDiscount.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADDiscount.TabIndex = 1372
        Me.Label_ADDiscount.Text = "MARKET MINIMUM DISCOUNT/UNIT"
        Me.Label_ADDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADDiscount
        '
        Me.OPT_ADDiscount.BackColor = System.Drawing.Color.Black
        Me.OPT_ADDiscount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADDiscount.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADDiscount.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADDiscount.Location = New System.Drawing.Point(56, 210)
        Me.OPT_ADDiscount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADDiscount.Name = "OPT_ADDiscount"
        Me.OPT_ADDiscount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADDiscount.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADDiscount.TabIndex = 1373
        Me.OPT_ADDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ProfitMinus
        '
        Me.BTN_ProfitMinus.BackColor = System.Drawing.Color.Black
        Me.BTN_ProfitMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_ProfitMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ProfitMinus.Location = New System.Drawing.Point(497, 175)
        Me.BTN_ProfitMinus.Name = "BTN_ProfitMinus"
        Me.BTN_ProfitMinus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_ProfitMinus.TabIndex = 1371
        Me.BTN_ProfitMinus.Text = "t"
        Me.BTN_ProfitMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_ProfitPlus
        '
        Me.BTN_ProfitPlus.BackColor = System.Drawing.Color.Black
        Me.BTN_ProfitPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_ProfitPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_ProfitPlus.Location = New System.Drawing.Point(686, 175)
        Me.BTN_ProfitPlus.Name = "BTN_ProfitPlus"
        Me.BTN_ProfitPlus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_ProfitPlus.TabIndex = 1370
        Me.BTN_ProfitPlus.Text = "u"
        Me.BTN_ProfitPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ADProfit
        '
        Me.Value_ADProfit.BackColor = System.Drawing.Color.Black
        Me.Value_ADProfit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ADProfit.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ADProfit.ForeColor = System.Drawing.Color.White
        Me.Value_ADProfit.Location = New System.Drawing.Point(538, 176)
        Me.Value_ADProfit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ADProfit.Name = "Value_ADProfit"
        Me.Value_ADProfit.Size = New System.Drawing.Size(141, 23)
        Me.Value_ADProfit.TabIndex = 1369
        Me.Value_ADProfit.Text = "10.000 UNITS"
        Me.Value_ADProfit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADProfit
        '
        Me.Label_ADProfit.BackColor = System.Drawing.Color.Black
        Me.Label_ADProfit.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADProfit.ForeColor = System.Drawing.Color.White
        Me.Label_ADProfit.Location = New System.Drawing.Point(78, 176)
        Me.Label_ADProfit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADProfit.Name = "Label_ADProfit"
        Me.Label_ADProfit.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADProfit.TabIndex = 1367
        Me.Label_ADProfit.Text = "MARKET MINIMUM PROFIT/UNIT"
        Me.Label_ADProfit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADProfit
        '
        Me.OPT_ADProfit.BackColor = System.Drawing.Color.Black
        Me.OPT_ADProfit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADProfit.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADProfit.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADProfit.Location = New System.Drawing.Point(56, 180)
        Me.OPT_ADProfit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADProfit.Name = "OPT_ADProfit"
        Me.OPT_ADProfit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADProfit.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADProfit.TabIndex = 1368
        Me.OPT_ADProfit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB_AD
        '
        Me.LB_AD.BackColor = System.Drawing.Color.Black
        Me.LB_AD.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LB_AD.ForeColor = System.Drawing.Color.White
        Me.LB_AD.FormattingEnabled = True
        Me.LB_AD.Location = New System.Drawing.Point(483, 413)
        Me.LB_AD.Name = "LB_AD"
        Me.LB_AD.Size = New System.Drawing.Size(244, 4)
        Me.LB_AD.TabIndex = 1354
        Me.LB_AD.Visible = False
        '
        'BTN_ADFaction
        '
        Me.BTN_ADFaction.BackColor = System.Drawing.Color.Black
        Me.BTN_ADFaction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ADFaction.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ADFaction.ForeColor = System.Drawing.Color.White
        Me.BTN_ADFaction.Location = New System.Drawing.Point(538, 326)
        Me.BTN_ADFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ADFaction.Name = "BTN_ADFaction"
        Me.BTN_ADFaction.Size = New System.Drawing.Size(141, 23)
        Me.BTN_ADFaction.TabIndex = 1366
        Me.BTN_ADFaction.Text = "SELECT"
        Me.BTN_ADFaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADFaction
        '
        Me.Label_ADFaction.BackColor = System.Drawing.Color.Black
        Me.Label_ADFaction.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADFaction.ForeColor = System.Drawing.Color.White
        Me.Label_ADFaction.Location = New System.Drawing.Point(78, 326)
        Me.Label_ADFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADFaction.Name = "Label_ADFaction"
        Me.Label_ADFaction.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADFaction.TabIndex = 1364
        Me.Label_ADFaction.Text = "MARKET FACTION"
        Me.Label_ADFaction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADFaction
        '
        Me.OPT_ADFaction.BackColor = System.Drawing.Color.Black
        Me.OPT_ADFaction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADFaction.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADFaction.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADFaction.Location = New System.Drawing.Point(56, 330)
        Me.OPT_ADFaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADFaction.Name = "OPT_ADFaction"
        Me.OPT_ADFaction.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADFaction.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADFaction.TabIndex = 1365
        Me.OPT_ADFaction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ADAllegiance
        '
        Me.BTN_ADAllegiance.BackColor = System.Drawing.Color.Black
        Me.BTN_ADAllegiance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ADAllegiance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ADAllegiance.ForeColor = System.Drawing.Color.White
        Me.BTN_ADAllegiance.Location = New System.Drawing.Point(538, 296)
        Me.BTN_ADAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ADAllegiance.Name = "BTN_ADAllegiance"
        Me.BTN_ADAllegiance.Size = New System.Drawing.Size(141, 23)
        Me.BTN_ADAllegiance.TabIndex = 1363
        Me.BTN_ADAllegiance.Text = "SELECT"
        Me.BTN_ADAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ADSecurity
        '
        Me.BTN_ADSecurity.BackColor = System.Drawing.Color.Black
        Me.BTN_ADSecurity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ADSecurity.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ADSecurity.ForeColor = System.Drawing.Color.White
        Me.BTN_ADSecurity.Location = New System.Drawing.Point(538, 266)
        Me.BTN_ADSecurity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ADSecurity.Name = "BTN_ADSecurity"
        Me.BTN_ADSecurity.Size = New System.Drawing.Size(141, 23)
        Me.BTN_ADSecurity.TabIndex = 1362
        Me.BTN_ADSecurity.Text = "SELECT"
        Me.BTN_ADSecurity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_AD_Exploration
        '
        Me.Label_AD_Exploration.BackColor = System.Drawing.Color.Black
        Me.Label_AD_Exploration.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AD_Exploration.ForeColor = System.Drawing.Color.White
        Me.Label_AD_Exploration.Location = New System.Drawing.Point(39, 426)
        Me.Label_AD_Exploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_AD_Exploration.Name = "Label_AD_Exploration"
        Me.Label_AD_Exploration.Size = New System.Drawing.Size(492, 23)
        Me.Label_AD_Exploration.TabIndex = 1360
        Me.Label_AD_Exploration.Text = "AUTO-SELECT EXPLORATION DESTINATION"
        Me.Label_AD_Exploration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_AD_Exploration
        '
        Me.OPT_AD_Exploration.BackColor = System.Drawing.Color.Black
        Me.OPT_AD_Exploration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_AD_Exploration.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_AD_Exploration.ForeColor = System.Drawing.Color.Black
        Me.OPT_AD_Exploration.Location = New System.Drawing.Point(17, 430)
        Me.OPT_AD_Exploration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_AD_Exploration.Name = "OPT_AD_Exploration"
        Me.OPT_AD_Exploration.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_AD_Exploration.Size = New System.Drawing.Size(14, 14)
        Me.OPT_AD_Exploration.TabIndex = 1361
        Me.OPT_AD_Exploration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_AD_Missions
        '
        Me.Label_AD_Missions.BackColor = System.Drawing.Color.Black
        Me.Label_AD_Missions.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AD_Missions.ForeColor = System.Drawing.Color.White
        Me.Label_AD_Missions.Location = New System.Drawing.Point(39, 400)
        Me.Label_AD_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_AD_Missions.Name = "Label_AD_Missions"
        Me.Label_AD_Missions.Size = New System.Drawing.Size(492, 23)
        Me.Label_AD_Missions.TabIndex = 1358
        Me.Label_AD_Missions.Text = "AUTO-SELECT MISSION DESTINATION"
        Me.Label_AD_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_AD_Missions
        '
        Me.OPT_AD_Missions.BackColor = System.Drawing.Color.Black
        Me.OPT_AD_Missions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_AD_Missions.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_AD_Missions.ForeColor = System.Drawing.Color.Black
        Me.OPT_AD_Missions.Location = New System.Drawing.Point(17, 404)
        Me.OPT_AD_Missions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_AD_Missions.Name = "OPT_AD_Missions"
        Me.OPT_AD_Missions.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_AD_Missions.Size = New System.Drawing.Size(14, 14)
        Me.OPT_AD_Missions.TabIndex = 1359
        Me.OPT_AD_Missions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_ADEco
        '
        Me.BTN_ADEco.BackColor = System.Drawing.Color.Black
        Me.BTN_ADEco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BTN_ADEco.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_ADEco.ForeColor = System.Drawing.Color.White
        Me.BTN_ADEco.Location = New System.Drawing.Point(538, 236)
        Me.BTN_ADEco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BTN_ADEco.Name = "BTN_ADEco"
        Me.BTN_ADEco.Size = New System.Drawing.Size(141, 23)
        Me.BTN_ADEco.TabIndex = 1357
        Me.BTN_ADEco.Text = "SELECT"
        Me.BTN_ADEco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADEco
        '
        Me.Label_ADEco.BackColor = System.Drawing.Color.Black
        Me.Label_ADEco.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADEco.ForeColor = System.Drawing.Color.White
        Me.Label_ADEco.Location = New System.Drawing.Point(78, 236)
        Me.Label_ADEco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADEco.Name = "Label_ADEco"
        Me.Label_ADEco.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADEco.TabIndex = 1355
        Me.Label_ADEco.Text = "MARKET ECONOMY"
        Me.Label_ADEco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADEco
        '
        Me.OPT_ADEco.BackColor = System.Drawing.Color.Black
        Me.OPT_ADEco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADEco.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADEco.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADEco.Location = New System.Drawing.Point(56, 240)
        Me.OPT_ADEco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADEco.Name = "OPT_ADEco"
        Me.OPT_ADEco.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADEco.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADEco.TabIndex = 1356
        Me.OPT_ADEco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ADAllegiance
        '
        Me.Label_ADAllegiance.BackColor = System.Drawing.Color.Black
        Me.Label_ADAllegiance.Font = New System.Drawing.Font("Sintony", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ADAllegiance.ForeColor = System.Drawing.Color.White
        Me.Label_ADAllegiance.Location = New System.Drawing.Point(78, 296)
        Me.Label_ADAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_ADAllegiance.Name = "Label_ADAllegiance"
        Me.Label_ADAllegiance.Size = New System.Drawing.Size(408, 23)
        Me.Label_ADAllegiance.TabIndex = 1346
        Me.Label_ADAllegiance.Text = "MARKET ALLEGIANCE"
        Me.Label_ADAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OPT_ADAllegiance
        '
        Me.OPT_ADAllegiance.BackColor = System.Drawing.Color.Black
        Me.OPT_ADAllegiance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OPT_ADAllegiance.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_ADAllegiance.ForeColor = System.Drawing.Color.Black
        Me.OPT_ADAllegiance.Location = New System.Drawing.Point(56, 300)
        Me.OPT_ADAllegiance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.OPT_ADAllegiance.Name = "OPT_ADAllegiance"
        Me.OPT_ADAllegiance.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.OPT_ADAllegiance.Size = New System.Drawing.Size(14, 14)
        Me.OPT_ADAllegiance.TabIndex = 1347
        Me.OPT_ADAllegiance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StockMinus
        '
        Me.BTN_StockMinus.BackColor = System.Drawing.Color.Black
        Me.BTN_StockMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_StockMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_StockMinus.Location = New System.Drawing.Point(497, 145)
        Me.BTN_StockMinus.Name = "BTN_StockMinus"
        Me.BTN_StockMinus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_StockMinus.TabIndex = 1337
        Me.BTN_StockMinus.Text = "t"
        Me.BTN_StockMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_StockPlus
        '
        Me.BTN_StockPlus.BackColor = System.Drawing.Color.Black
        Me.BTN_StockPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_StockPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_StockPlus.Location = New System.Drawing.Point(686, 145)
        Me.BTN_StockPlus.Name = "BTN_StockPlus"
        Me.BTN_StockPlus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_StockPlus.TabIndex = 1336
        Me.BTN_StockPlus.Text = "u"
        Me.BTN_StockPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ADStock
        '
        Me.Value_ADStock.BackColor = System.Drawing.Color.Black
        Me.Value_ADStock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ADStock.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ADStock.ForeColor = System.Drawing.Color.White
        Me.Value_ADStock.Location = New System.Drawing.Point(538, 146)
        Me.Value_ADStock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ADStock.Name = "Value_ADStock"
        Me.Value_ADStock.Size = New System.Drawing.Size(141, 23)
        Me.Value_ADStock.TabIndex = 1335
        Me.Value_ADStock.Text = "10.000 UNITS"
        Me.Value_ADStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_LocationMinus
        '
        Me.BTN_LocationMinus.BackColor = System.Drawing.Color.Black
        Me.BTN_LocationMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_LocationMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_LocationMinus.Location = New System.Drawing.Point(497, 115)
        Me.BTN_LocationMinus.Name = "BTN_LocationMinus"
        Me.BTN_LocationMinus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_LocationMinus.TabIndex = 1334
        Me.BTN_LocationMinus.Text = "t"
        Me.BTN_LocationMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_LocationPlus
        '
        Me.BTN_LocationPlus.BackColor = System.Drawing.Color.Black
        Me.BTN_LocationPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_LocationPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_LocationPlus.Location = New System.Drawing.Point(686, 115)
        Me.BTN_LocationPlus.Name = "BTN_LocationPlus"
        Me.BTN_LocationPlus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_LocationPlus.TabIndex = 1333
        Me.BTN_LocationPlus.Text = "u"
        Me.BTN_LocationPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ADLocation
        '
        Me.Value_ADLocation.BackColor = System.Drawing.Color.Black
        Me.Value_ADLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ADLocation.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ADLocation.ForeColor = System.Drawing.Color.White
        Me.Value_ADLocation.Location = New System.Drawing.Point(538, 116)
        Me.Value_ADLocation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ADLocation.Name = "Value_ADLocation"
        Me.Value_ADLocation.Size = New System.Drawing.Size(141, 23)
        Me.Value_ADLocation.TabIndex = 1332
        Me.Value_ADLocation.Text = "PLANETARY"
        Me.Value_ADLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_StarMinus
        '
        Me.BTN_StarMinus.BackColor = System.Drawing.Color.Black
        Me.BTN_StarMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_StarMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_StarMinus.Location = New System.Drawing.Point(497, 85)
        Me.BTN_StarMinus.Name = "BTN_StarMinus"
        Me.BTN_StarMinus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_StarMinus.TabIndex = 1331
        Me.BTN_StarMinus.Text = "t"
        Me.BTN_StarMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_StarPlus
        '
        Me.BTN_StarPlus.BackColor = System.Drawing.Color.Black
        Me.BTN_StarPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_StarPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_StarPlus.Location = New System.Drawing.Point(686, 85)
        Me.BTN_StarPlus.Name = "BTN_StarPlus"
        Me.BTN_StarPlus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_StarPlus.TabIndex = 1330
        Me.BTN_StarPlus.Text = "u"
        Me.BTN_StarPlus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Value_ADStar
        '
        Me.Value_ADStar.BackColor = System.Drawing.Color.Black
        Me.Value_ADStar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Value_ADStar.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Value_ADStar.ForeColor = System.Drawing.Color.White
        Me.Value_ADStar.Location = New System.Drawing.Point(538, 86)
        Me.Value_ADStar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Value_ADStar.Name = "Value_ADStar"
        Me.Value_ADStar.Size = New System.Drawing.Size(141, 23)
        Me.Value_ADStar.TabIndex = 1329
        Me.Value_ADStar.Text = "10.000 LS"
        Me.Value_ADStar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_PadMinus
        '
        Me.BTN_PadMinus.BackColor = System.Drawing.Color.Black
        Me.BTN_PadMinus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_PadMinus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_PadMinus.Location = New System.Drawing.Point(497, 55)
        Me.BTN_PadMinus.Name = "BTN_PadMinus"
        Me.BTN_PadMinus.Size = New System.Drawing.Size(34, 27)
        Me.BTN_PadMinus.TabIndex = 1328
        Me.BTN_PadMinus.Text = "t"
        Me.BTN_PadMinus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BTN_PadPlus
        '
        Me.BTN_PadPlus.BackColor = System.Drawing.Color.Black
        Me.BTN_PadPlus.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.BTN_PadPlus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BTN_PadPlus.Location = New System.Drawing.Point(686, 55)
    End Sub
End Class
