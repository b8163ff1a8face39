Partial Class frm_Shapes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeVentFormLayout()
        '
        'Label269
        '
        Me.Label269.TabIndex = 194
        Me.Label269.Text = "m"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(28, 81)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(122, 13)
        Me.Label270.TabIndex = 193
        Me.Label270.Text = "Number of extract points"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(236, 85)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(14, 13)
        Me.Label271.TabIndex = 192
        Me.Label271.Text = "#"
        '
        'txt_ExtractPoints
        '
        Me.txt_ExtractPoints.Location = New System.Drawing.Point(190, 78)
        Me.txt_ExtractPoints.Name = "txt_ExtractPoints"
        Me.txt_ExtractPoints.Size = New System.Drawing.Size(43, 20)
        Me.txt_ExtractPoints.TabIndex = 2
        Me.txt_ExtractPoints.Text = "0"
        Me.txt_ExtractPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lab_MechUnits
        '
        Me.lab_MechUnits.AutoSize = True
        Me.lab_MechUnits.Location = New System.Drawing.Point(235, 155)
        Me.lab_MechUnits.Name = "lab_MechUnits"
        Me.lab_MechUnits.Size = New System.Drawing.Size(15, 13)
        Me.lab_MechUnits.TabIndex = 190
        Me.lab_MechUnits.Text = "m"
        '
        'txt_MechValues
        '
        Me.txt_MechValues.Location = New System.Drawing.Point(190, 148)
        Me.txt_MechValues.Name = "txt_MechValues"
        Me.txt_MechValues.Size = New System.Drawing.Size(43, 20)
        Me.txt_MechValues.TabIndex = 4
        Me.txt_MechValues.Text = "0"
        Me.txt_MechValues.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(28, 124)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(75, 13)
        Me.Label272.TabIndex = 188
        Me.Label272.Text = "Activate when"
        '
        'cmb_Mech_ActivationType
        '
        Me.cmb_Mech_ActivationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Mech_ActivationType.FormattingEnabled = True
        Me.cmb_Mech_ActivationType.Items.AddRange(New Object() {"Time", "Temperature", "Visibility", "Sprinklers"})
        Me.cmb_Mech_ActivationType.Location = New System.Drawing.Point(145, 121)
        Me.cmb_Mech_ActivationType.Name = "cmb_Mech_ActivationType"
        Me.cmb_Mech_ActivationType.Size = New System.Drawing.Size(106, 21)
        Me.cmb_Mech_ActivationType.TabIndex = 3
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(28, 55)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(97, 13)
        Me.Label273.TabIndex = 174
        Me.Label273.Text = "Soffit of top of vent"
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(28, 29)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(98, 13)
        Me.Label274.TabIndex = 173
        Me.Label274.Text = "Volume extract rate"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(236, 33)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(31, 13)
        Me.Label275.TabIndex = 171
        Me.Label275.Text = "m3/s"
        '
        'txt_Height
        '
        Me.txt_Height.Location = New System.Drawing.Point(190, 52)
        Me.txt_Height.Name = "txt_Height"
        Me.txt_Height.Size = New System.Drawing.Size(43, 20)
        Me.txt_Height.TabIndex = 1
        Me.txt_Height.Text = "0"
        Me.txt_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Extract
        '
        Me.txt_Extract.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_Extract.Location = New System.Drawing.Point(190, 26)
        Me.txt_Extract.Name = "txt_Extract"
        Me.txt_Extract.Size = New System.Drawing.Size(43, 20)
        Me.txt_Extract.TabIndex = 0
        Me.txt_Extract.Text = "0"
        Me.txt_Extract.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk_Natural
        '
        Me.chk_Natural.AutoSize = True
        Me.chk_Natural.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_Natural.Checked = True
        Me.chk_Natural.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Natural.Location = New System.Drawing.Point(391, 24)
        Me.chk_Natural.Name = "chk_Natural"
        Me.chk_Natural.Size = New System.Drawing.Size(15, 14)
        Me.chk_Natural.TabIndex = 0
        Me.chk_Natural.UseVisualStyleBackColor = True
        '
        'Label276
        '
        Me.Label276.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(414, 565)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(35, 13)
        Me.Label276.TabIndex = 179
        Me.Label276.Text = "Name"
        '
        'txt_VentName
        '
        Me.txt_VentName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_VentName.Location = New System.Drawing.Point(455, 565)
        Me.txt_VentName.Name = "txt_VentName"
        Me.txt_VentName.Size = New System.Drawing.Size(112, 20)
        Me.txt_VentName.TabIndex = 4
        Me.txt_VentName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grp_Natural
        '
        Me.grp_Natural.Controls.Add(Me.Label277)
        Me.grp_Natural.Controls.Add(Me.lab_Units)
        Me.grp_Natural.Controls.Add(Me.txt_NaturalValue)
        Me.grp_Natural.Controls.Add(Me.Label278)
        Me.grp_Natural.Controls.Add(Me.cmb_Nat_ActivationType)
        Me.grp_Natural.Controls.Add(Me.Label279)
        Me.grp_Natural.Controls.Add(Me.Label280)
        Me.grp_Natural.Controls.Add(Me.txt_VentSoffit)
        Me.grp_Natural.Controls.Add(Me.Rad_Roof)
        Me.grp_Natural.Controls.Add(Me.rad_Window)
        Me.grp_Natural.Controls.Add(Me.Label281)
        Me.grp_Natural.Controls.Add(Me.Label282)
        Me.grp_Natural.Controls.Add(Me.txt_VentHeight)
        Me.grp_Natural.Controls.Add(Me.Label283)
        Me.grp_Natural.Controls.Add(Me.Label284)
        Me.grp_Natural.Controls.Add(Me.Label285)
        Me.grp_Natural.Controls.Add(Me.txt_InletArea)
        Me.grp_Natural.Controls.Add(Me.txt_VentArea)
        Me.grp_Natural.Controls.Add(Me.Label286)
        Me.grp_Natural.Controls.Add(Me.Label287)
        Me.grp_Natural.Controls.Add(Me.txt_VentCoefficient)
        Me.grp_Natural.Location = New System.Drawing.Point(12, 14)
        Me.grp_Natural.Name = "grp_Natural"
        Me.grp_Natural.Size = New System.Drawing.Size(373, 355)
        Me.grp_Natural.TabIndex = 0
        Me.grp_Natural.TabStop = False
        Me.grp_Natural.Text = "Natural ventilation"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Enabled = False
        Me.Label277.Location = New System.Drawing.Point(235, 75)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(15, 13)
        Me.Label277.TabIndex = 187
        Me.Label277.Text = "m"
        '
        'lab_Units
        '
        Me.lab_Units.AutoSize = True
        Me.lab_Units.Location = New System.Drawing.Point(235, 330)
        Me.lab_Units.Name = "lab_Units"
        Me.lab_Units.Size = New System.Drawing.Size(15, 13)
        Me.lab_Units.TabIndex = 186
        Me.lab_Units.Text = "m"
        '
        'txt_NaturalValue
        '
        Me.txt_NaturalValue.Location = New System.Drawing.Point(190, 323)
        Me.txt_NaturalValue.Name = "txt_NaturalValue"
        Me.txt_NaturalValue.Size = New System.Drawing.Size(43, 20)
        Me.txt_NaturalValue.TabIndex = 13
        Me.txt_NaturalValue.Text = "0"
        Me.txt_NaturalValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(28, 299)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(75, 13)
        Me.Label278.TabIndex = 184
        Me.Label278.Text = "Activate when"
        '
        'cmb_Nat_ActivationType
        '
        Me.cmb_Nat_ActivationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Nat_ActivationType.FormattingEnabled = True
        Me.cmb_Nat_ActivationType.Items.AddRange(New Object() {"Time", "Temperature", "Visibility", "Sprinklers"})
        Me.cmb_Nat_ActivationType.Location = New System.Drawing.Point(145, 296)
        Me.cmb_Nat_ActivationType.Name = "cmb_Nat_ActivationType"
        Me.cmb_Nat_ActivationType.Size = New System.Drawing.Size(106, 21)
        Me.cmb_Nat_ActivationType.TabIndex = 12
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(74, 123)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(67, 13)
        Me.Label279.TabIndex = 182
        Me.Label279.Text = "Soffit of vent"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(235, 127)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(15, 13)
        Me.Label280.TabIndex = 181
        Me.Label280.Text = "m"
        '
        'txt_VentSoffit
        '
        Me.txt_VentSoffit.Location = New System.Drawing.Point(190, 120)
        Me.txt_VentSoffit.Name = "txt_VentSoffit"
        Me.txt_VentSoffit.Size = New System.Drawing.Size(43, 20)
        Me.txt_VentSoffit.TabIndex = 10
        Me.txt_VentSoffit.Text = "0"
        Me.txt_VentSoffit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rad_Roof
        '
        Me.Rad_Roof.AutoSize = True
        Me.Rad_Roof.Location = New System.Drawing.Point(103, 19)
        Me.Rad_Roof.Name = "Rad_Roof"
        Me.Rad_Roof.Size = New System.Drawing.Size(48, 17)
        Me.Rad_Roof.TabIndex = 6
        Me.Rad_Roof.Text = "Roof"
        Me.Rad_Roof.UseVisualStyleBackColor = True
        '
        'rad_Window
        '
        Me.rad_Window.AutoSize = True
        Me.rad_Window.Checked = True
        Me.rad_Window.Location = New System.Drawing.Point(30, 19)
        Me.rad_Window.Name = "rad_Window"
        Me.rad_Window.Size = New System.Drawing.Size(64, 17)
        Me.rad_Window.TabIndex = 5
        Me.rad_Window.TabStop = True
        Me.rad_Window.Text = "Window"
        Me.rad_Window.UseVisualStyleBackColor = True
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(74, 149)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(78, 13)
        Me.Label281.TabIndex = 177
        Me.Label281.Text = "Window height"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(235, 153)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(15, 13)
        Me.Label282.TabIndex = 176
        Me.Label282.Text = "m"
        '
        'txt_VentHeight
        '
        Me.txt_VentHeight.Location = New System.Drawing.Point(190, 146)
        Me.txt_VentHeight.Name = "txt_VentHeight"
        Me.txt_VentHeight.Size = New System.Drawing.Size(43, 20)
        Me.txt_VentHeight.TabIndex = 11
        Me.txt_VentHeight.Text = "0"
        Me.txt_VentHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Enabled = False
        Me.Label283.Location = New System.Drawing.Point(28, 71)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(51, 13)
        Me.Label283.TabIndex = 174
        Me.Label283.Text = "Inlet area"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(28, 45)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(80, 13)
        Me.Label284.TabIndex = 173
        Me.Label284.Text = "Ventilation area"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(236, 49)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(21, 13)
        Me.Label285.TabIndex = 171
        Me.Label285.Text = "m2"
        '
        'txt_InletArea
        '
        Me.txt_InletArea.Enabled = False
        Me.txt_InletArea.Location = New System.Drawing.Point(190, 68)
        Me.txt_InletArea.Name = "txt_InletArea"
        Me.txt_InletArea.Size = New System.Drawing.Size(43, 20)
        Me.txt_InletArea.TabIndex = 8
        Me.txt_InletArea.Text = "0"
        Me.txt_InletArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_VentArea
        '
        Me.txt_VentArea.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_VentArea.Location = New System.Drawing.Point(190, 42)
        Me.txt_VentArea.Name = "txt_VentArea"
        Me.txt_VentArea.Size = New System.Drawing.Size(43, 20)
        Me.txt_VentArea.TabIndex = 7
        Me.txt_VentArea.Text = "0"
        Me.txt_VentArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(28, 97)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(81, 13)
        Me.Label286.TabIndex = 170
        Me.Label286.Text = "Vent coefficient"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(236, 101)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(14, 13)
        Me.Label287.TabIndex = 169
        Me.Label287.Text = "#"
        '
        'txt_VentCoefficient
        '
        Me.txt_VentCoefficient.Location = New System.Drawing.Point(190, 94)
        Me.txt_VentCoefficient.Name = "txt_VentCoefficient"
        Me.txt_VentCoefficient.Size = New System.Drawing.Size(43, 20)
        Me.txt_VentCoefficient.TabIndex = 9
        Me.txt_VentCoefficient.Text = "0"
        Me.txt_VentCoefficient.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frm_Shapes
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(806, 766)
        Me.Controls.Add(Me.tabShape)
        Me.Controls.Add(Me.cmdRestore)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frm_Shapes"
        Me.Text = "Shapes"
        Me.tabShape.ResumeLayout(False)
        Me.tabFlat.ResumeLayout(False)
        Me.tabFlat.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFire.ResumeLayout(False)
        Me.tabFire.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPlume.ResumeLayout(False)
        Me.tabPlume.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabComplexWall.ResumeLayout(False)
        Me.tabComplexWall.PerformLayout()
        CType(Me.numOffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabData.ResumeLayout(False)
        Me.tabData.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFloor.ResumeLayout(False)
        Me.tabFloor.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panSmk.ResumeLayout(False)
        Me.panSmk.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panEgress.ResumeLayout(False)
        Me.panEgress.PerformLayout()
        Me.panTTAMonly.ResumeLayout(False)
        Me.panTTAMonly.PerformLayout()
        Me.tabStair.ResumeLayout(False)
        Me.tabStair.PerformLayout()
        Me.grp_StairVents.ResumeLayout(False)
        Me.grp_StairVents.PerformLayout()
        Me.pan_ExitsIntoStairs.ResumeLayout(False)
        Me.pan_ExitsIntoStairs.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRamp.ResumeLayout(False)
        Me.tabRamp.PerformLayout()
        Me.tabLift.ResumeLayout(False)
        Me.tabLift.PerformLayout()
        Me.grp_LiftVents.ResumeLayout(False)
        Me.grp_LiftVents.PerformLayout()
        Me.pan_LiftExitFrom.ResumeLayout(False)
        Me.pan_LiftExitFrom.PerformLayout()
        Me.tabExit.ResumeLayout(False)
        Me.tabExit.PerformLayout()
        Me.grp_ExitVents.ResumeLayout(False)
        Me.grp_ExitVents.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabHRR.ResumeLayout(False)
        Me.tabHRR.PerformLayout()
        Me.grp_Data.ResumeLayout(False)
        Me.grp_User.ResumeLayout(False)
        Me.grp_User.PerformLayout()
        Me.grp_Spks.ResumeLayout(False)
        Me.grp_Spks.PerformLayout()
        Me.tabVent.ResumeLayout(False)
        Me.tabVent.PerformLayout()
        Me.panWindowOnly.ResumeLayout(False)
        Me.panWindowOnly.PerformLayout()
        Me.grp_Mechanical.ResumeLayout(False)
        Me.grp_Mechanical.PerformLayout()
        Me.grp_Natural.ResumeLayout(False)
        Me.grp_Natural.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
