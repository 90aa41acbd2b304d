Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        Value_ShipCargo.Margin = New Padding(4, 0, 4, 0)
        Value_ShipCargo.Name = "Value_ShipCargo"
        Value_ShipCargo.Size = New Size(378, 20)
        Value_ShipCargo.TabIndex = 2227
        Value_ShipCargo.TextAlign = ContentAlignment.MiddleRight
        Label155.AutoEllipsis = True
        Label155.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        Label155.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label155.ForeColor = Color.Black
        Label155.Location = New Point(482, 104)
        Label155.Margin = New Padding(4, 0, 4, 0)
        Label155.Name = "Label155"
        Label155.Size = New Size(742, 1)
        Label155.TabIndex = 2226
        Label155.TextAlign = ContentAlignment.MiddleCenter
        ShipPic.BackColor = Color.Black
        ShipPic.Location = New Point(6, 14)
        ShipPic.Name = "ShipPic"
        ShipPic.Size = New Size(450, 266)
        ShipPic.SizeMode = PictureBoxSizeMode.Zoom
        ShipPic.TabIndex = 2224
        ShipPic.TabStop = False
        TXT_ShipCargo.AutoEllipsis = True
        TXT_ShipCargo.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_ShipCargo.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_ShipCargo.ForeColor = Color.Black
        TXT_ShipCargo.Location = New Point(482, 154)
        TXT_ShipCargo.Margin = New Padding(4, 0, 4, 0)
        TXT_ShipCargo.Name = "TXT_ShipCargo"
        TXT_ShipCargo.Size = New Size(364, 20)
        TXT_ShipCargo.TabIndex = 2217
        TXT_ShipCargo.Text = "SHIP CARGO CAPACITY"
        TXT_ShipCargo.TextAlign = ContentAlignment.MiddleLeft
        Value_ShipPad.AutoEllipsis = True
        Value_ShipPad.BackColor = Color.Black
        Value_ShipPad.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Value_ShipPad.ForeColor = Color.White
        Value_ShipPad.Location = New Point(846, 119)
        Value_ShipPad.Margin = New Padding(4, 0, 4, 0)
        Value_ShipPad.Name = "Value_ShipPad"
        Value_ShipPad.Size = New Size(378, 20)
        Value_ShipPad.TabIndex = 2219
        Value_ShipPad.TextAlign = ContentAlignment.MiddleRight
        TXT_ShipPad.AutoEllipsis = True
        TXT_ShipPad.BackColor = Color.FromArgb(CByte(255), CByte(128), CByte(0))
        TXT_ShipPad.Font = New Font("Sintony", 11.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TXT_ShipPad.ForeColor = Color.Black
        TXT_ShipPad.Location = New Point(482, 119)
        TXT_ShipPad.Margin = New Padding(4, 0, 4, 0)
        TXT_ShipPad.Name = "TXT_ShipPad"
        TXT_ShipPad.Size = New Size(364, 20)
        TXT_ShipPad.TabIndex = 2218
        TXT_ShipPad.Text = "SHIP MINIMUM PAD SIZE"
        TXT_ShipPad.TextAlign = ContentAlignment.MiddleLeft
        PictureCartography.BackColor = Color.Black
        PictureCartography.BorderStyle = BorderStyle.FixedSingle
        PictureCartography.Cursor = Cursors.Default
        PictureCartography.Location = New Point(12, 31)
        PictureCartography.Name = "PictureCartography"
        PictureCartography.Size = New Size(128, 72)
        PictureCartography.SizeMode = PictureBoxSizeMode.Zoom
        PictureCartography.TabIndex = 1460
        PictureCartography.TabStop = False
        FullPanelPic.BackColor = Color.Black
        FullPanelPic.Location = New Point(0, 20)
        FullPanelPic.Name = "FullPanelPic"
        FullPanelPic.Size = New Size(10, 10)
        FullPanelPic.SizeMode = PictureBoxSizeMode.Zoom
        FullPanelPic.TabIndex = 2465
        FullPanelPic.TabStop = False
        AutoScaleDimensions = New SizeF(10.0!, 21.0!)
        AutoScaleMode = AutoScaleMode.Font
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink
        BackColor = Color.DarkMagenta
        ClientSize = New Size(1640, 895)
        Controls.Add(Panel_PlanetInfo)
        Controls.Add(FullPanelPic)
        Controls.Add(Panel_PlanetDetails)
        Controls.Add(Panel_ShipSummary)
        Controls.Add(Panel_SystemContent)
        Controls.Add(FRM_Filter)
        Controls.Add(Panel_Explore_Menu)
        Controls.Add(BTN_Explorations)
        Controls.Add(Panel_SystemMap_Expanded)
        Controls.Add(Panel_SystemMap)
        Controls.Add(Panel_Treeview_StarSystem)
        Controls.Add(BTN_ScanProtocol)
        Controls.Add(TXT_ExploreDataValue)
        Controls.Add(BTN_SystemMap)
        Controls.Add(BTN_ViewDatabase)
        Controls.Add(PictureCartography)
        Controls.Add(Label17)
        Controls.Add(TXT_Header)
        Controls.Add(BTN_Control)
        Controls.Add(Panel_Info)
        Controls.Add(BTN_Hide)
        Controls.Add(Carto_BG)
        Controls.Add(FRM_Markets)
        Controls.Add(Panel_BeltInfo)
        Controls.Add(Panel_StarInfo)
        Controls.Add(Panel_ExplorationSystemInfo)
        Controls.Add(Panel_ExplorationCreate)
        Controls.Add(Panel_ExplorationSummary)
        Controls.Add(Panel_StarDetails)
        Font = New Font("Sintony", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        FormBorderStyle = FormBorderStyle.None
        Margin = New Padding(4)
        Name = "Panel_Cartography"
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
        Tag = "1640; 895"
        Text = "Panel_Cartography"
        TopMost = True
        TransparencyKey = Color.DarkMagenta
        Panel_Treeview_StarSystem.ResumeLayout(False)
        CType(BTN_ClearFilter, ComponentModel.ISupportInitialize).EndInit()
        CType(WaitForCalc, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Filter, ComponentModel.ISupportInitialize).EndInit()
        FRM_Filter.ResumeLayout(False)
        FRM_Filter.PerformLayout()
        CType(Clear_FLT_PlanetClass, ComponentModel.ISupportInitialize).EndInit()
        CType(Clear_FLT_RingType, ComponentModel.ISupportInitialize).EndInit()
        CType(Clear_FLT_ReserveLevel, ComponentModel.ISupportInitialize).EndInit()
        CType(Clear_FLT_Composition, ComponentModel.ISupportInitialize).EndInit()
        CType(Clear_FLT_StarClass, ComponentModel.ISupportInitialize).EndInit()
        CType(Clear_FLT_SystemState, ComponentModel.ISupportInitialize).EndInit()
        CType(Clear_FLT_ObjectName, ComponentModel.ISupportInitialize).EndInit()
        FRM_Markets.ResumeLayout(False)
        FRM_Markets.PerformLayout()
        CType(MDD_Service8, ComponentModel.ISupportInitialize).EndInit()
        CType(MDD_Service9, ComponentModel.ISupportInitialize).EndInit()
        CType(MDD_Service1, ComponentModel.ISupportInitialize).EndInit()
        CType(MDD_Service3, ComponentModel.ISupportInitialize).EndInit()
        CType(MDD_Service6, ComponentModel.ISupportInitialize).EndInit()
        CType(MDD_Service5, ComponentModel.ISupportInitialize).EndInit()
        CType(MDD_Service4, ComponentModel.ISupportInitialize).EndInit()
        CType(MDD_Service2, ComponentModel.ISupportInitialize).EndInit()
        CType(MDD_Service7, ComponentModel.ISupportInitialize).EndInit()
        Panel_SystemContent.ResumeLayout(False)
        CType(PIC_Body10, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body9, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body8, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body7, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Body1, ComponentModel.ISupportInitialize).EndInit()
        Panel_SystemMap.ResumeLayout(False)
        CType(Row8Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(Row8Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(Row8Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(Row8Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(Row8Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(Row8Body1, ComponentModel.ISupportInitialize).EndInit()
        CType(Row7Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(Row7Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(Row7Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(Row7Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(Row7Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(Row7Body1, ComponentModel.ISupportInitialize).EndInit()
        CType(Row6Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(Row6Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(Row6Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(Row6Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(Row6Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(Row6Body1, ComponentModel.ISupportInitialize).EndInit()
        CType(Row5Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(Row5Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(Row5Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(Row5Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(Row5Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(Row5Body1, ComponentModel.ISupportInitialize).EndInit()
        CType(Row4Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(Row4Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(Row4Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(Row4Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(Row4Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(Row4Body1, ComponentModel.ISupportInitialize).EndInit()
        CType(Row3Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(Row3Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(Row3Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(Row3Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(Row3Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(Row3Body1, ComponentModel.ISupportInitialize).EndInit()
        CType(Row2Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(Row2Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(Row2Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(Row2Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(Row2Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(Row2Body1, ComponentModel.ISupportInitialize).EndInit()
        CType(Row1Body6, ComponentModel.ISupportInitialize).EndInit()
        CType(Row1Body5, ComponentModel.ISupportInitialize).EndInit()
        CType(Row1Body4, ComponentModel.ISupportInitialize).EndInit()
        CType(Row1Body3, ComponentModel.ISupportInitialize).EndInit()
        CType(Row1Body2, ComponentModel.ISupportInitialize).EndInit()
        CType(Row1Body1, ComponentModel.ISupportInitialize).EndInit()
        CType(SunPicture7, ComponentModel.ISupportInitialize).EndInit()
        CType(SunPicture6, ComponentModel.ISupportInitialize).EndInit()
        CType(SunPicture5, ComponentModel.ISupportInitialize).EndInit()
        CType(SunPicture4, ComponentModel.ISupportInitialize).EndInit()
        CType(SunPicture3, ComponentModel.ISupportInitialize).EndInit()
        CType(SunPicture2, ComponentModel.ISupportInitialize).EndInit()
        CType(SunPicture1, ComponentModel.ISupportInitialize).EndInit()
        Panel_StarDetails.ResumeLayout(False)
        Panel_StarDetails.PerformLayout()
        CType(PIC_Star, ComponentModel.ISupportInitialize).EndInit()
        Panel_PlanetDetails.ResumeLayout(False)
        Panel_PlanetDetails.PerformLayout()
        CType(BTN_SignalData, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_RingData, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_CompositionData, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_AtmosphereData, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_Planet, ComponentModel.ISupportInitialize).EndInit()
        Panel_StarInfo.ResumeLayout(False)
        Panel_StarInfo.PerformLayout()
        Panel_PlanetInfo.ResumeLayout(False)
        Panel_PlanetInfo.PerformLayout()
        CType(INFOB_BTN_SignalData, ComponentModel.ISupportInitialize).EndInit()
        CType(INFOB_BTN_PlanetRings2, ComponentModel.ISupportInitialize).EndInit()
        CType(INFOB_BTN_PlanetComposition2, ComponentModel.ISupportInitialize).EndInit()
        CType(INFOB_BTN_PlanetAtmosphere2, ComponentModel.ISupportInitialize).EndInit()
        Panel_BeltInfo.ResumeLayout(False)
        Panel_Explore_Menu.ResumeLayout(False)
        Panel_ExplorationSummary.ResumeLayout(False)
        CType(Class_Pic5, ComponentModel.ISupportInitialize).EndInit()
        CType(Class_Pic4, ComponentModel.ISupportInitialize).EndInit()
        CType(Class_Pic3, ComponentModel.ISupportInitialize).EndInit()
        CType(Class_Pic2, ComponentModel.ISupportInitialize).EndInit()
        CType(Class_Pic1, ComponentModel.ISupportInitialize).EndInit()
        Panel_ExplorationCreate.ResumeLayout(False)
        Panel_ExplorationCreate.PerformLayout()
        CType(Wait_For_EDSM, ComponentModel.ISupportInitialize).EndInit()
        CType(TXT_Info, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Export, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Import, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_EndSystem, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_StartSystem, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP9, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP8, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP7, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP6, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP5, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP4, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP3, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP2, ComponentModel.ISupportInitialize).EndInit()
        CType(BTN_Remove_WP1, ComponentModel.ISupportInitialize).EndInit()
        Panel_ExplorationSystemInfo.ResumeLayout(False)
        Panel_ExplorationSystemInfo.PerformLayout()
        CType(SSC_Pic5, ComponentModel.ISupportInitialize).EndInit()
        CType(SSC_Pic4, ComponentModel.ISupportInitialize).EndInit()
        CType(SSC_Pic3, ComponentModel.ISupportInitialize).EndInit()
        CType(SSC_Pic2, ComponentModel.ISupportInitialize).EndInit()
        CType(SSC_Pic1, ComponentModel.ISupportInitialize).EndInit()
        CType(PIC_SystemMap, ComponentModel.ISupportInitialize).EndInit()
        Panel_ShipSummary.ResumeLayout(False)
        CType(MD_PIC_Aim4, ComponentModel.ISupportInitialize).EndInit()
        CType(MD_PIC_Aim3, ComponentModel.ISupportInitialize).EndInit()
        CType(MD_PIC_Aim2, ComponentModel.ISupportInitialize).EndInit()
        CType(MD_PIC_Aim1, ComponentModel.ISupportInitialize).EndInit()
        CType(MD_PIC_Type4, ComponentModel.ISupportInitialize).EndInit()
        CType(MD_PIC_Type3, ComponentModel.ISupportInitialize).EndInit()
        CType(MD_PIC_Type2, ComponentModel.ISupportInitialize).EndInit()
        CType(MD_PIC_Type1, ComponentModel.ISupportInitialize).EndInit()
        CType(ShipPic, ComponentModel.ISupportInitialize).EndInit()
        CType(PictureCartography, ComponentModel.ISupportInitialize).EndInit()
        CType(FullPanelPic, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)

    End Sub

End Class
