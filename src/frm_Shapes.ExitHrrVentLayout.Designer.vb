Partial Class frm_Shapes
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeExitHrrVentLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Shapes))
        '
        'txt_LiftWidth
        '
        txt_LiftWidth.Location = New System.Drawing.Point(117, 46)
        txt_LiftWidth.Name = "txt_LiftWidth"
        txt_LiftWidth.Size = New System.Drawing.Size(43, 20)
        txt_LiftWidth.TabIndex = 1
        txt_LiftWidth.Text = "0"
        txt_LiftWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_LiftLength
        '
        txt_LiftLength.ForeColor = System.Drawing.SystemColors.WindowText
        txt_LiftLength.Location = New System.Drawing.Point(117, 20)
        txt_LiftLength.Name = "txt_LiftLength"
        txt_LiftLength.Size = New System.Drawing.Size(43, 20)
        txt_LiftLength.TabIndex = 0
        txt_LiftLength.Text = "0"
        txt_LiftLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdDelete3
        '
        cmdDelete3.Location = New System.Drawing.Point(177, 268)
        cmdDelete3.Name = "cmdDelete3"
        cmdDelete3.Size = New System.Drawing.Size(53, 24)
        cmdDelete3.TabIndex = 11
        cmdDelete3.Text = "Delete"
        cmdDelete3.UseVisualStyleBackColor = True
        '
        'cmdAdd3
        '
        cmdAdd3.Location = New System.Drawing.Point(128, 268)
        cmdAdd3.Name = "cmdAdd3"
        cmdAdd3.Size = New System.Drawing.Size(43, 24)
        cmdAdd3.TabIndex = 10
        cmdAdd3.Text = "Add"
        cmdAdd3.UseVisualStyleBackColor = True
        '
        'lst_LiftExits
        '
        lst_LiftExits.FormattingEnabled = True
        lst_LiftExits.Location = New System.Drawing.Point(54, 193)
        lst_LiftExits.Name = "lst_LiftExits"
        lst_LiftExits.Size = New System.Drawing.Size(176, 69)
        lst_LiftExits.TabIndex = 9
        '
        'Label213
        '
        Label213.AutoSize = True
        Label213.Location = New System.Drawing.Point(14, 193)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(29, 13)
        Label213.TabIndex = 185
        Label213.Text = "Exits"
        '
        'Label214
        '
        Label214.AutoSize = True
        Label214.Location = New System.Drawing.Point(28, 75)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(38, 13)
        Label214.TabIndex = 184
        Label214.Text = "Height"
        '
        'Label215
        '
        Label215.AutoSize = True
        Label215.Location = New System.Drawing.Point(163, 79)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(15, 13)
        Label215.TabIndex = 182
        Label215.Text = "m"
        '
        'txt_LiftHeight
        '
        txt_LiftHeight.Location = New System.Drawing.Point(117, 72)
        txt_LiftHeight.Name = "txt_LiftHeight"
        txt_LiftHeight.Size = New System.Drawing.Size(43, 20)
        txt_LiftHeight.TabIndex = 2
        txt_LiftHeight.Text = "0"
        txt_LiftHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label216
        '
        Label216.AutoSize = True
        Label216.Location = New System.Drawing.Point(215, 159)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(15, 13)
        Label216.TabIndex = 180
        Label216.Text = "m"
        '
        'Label217
        '
        Label217.AutoSize = True
        Label217.Location = New System.Drawing.Point(28, 328)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(35, 13)
        Label217.TabIndex = 175
        Label217.Text = "Name"
        '
        'txt_LiftName
        '
        txt_LiftName.Location = New System.Drawing.Point(117, 328)
        txt_LiftName.Name = "txt_LiftName"
        txt_LiftName.Size = New System.Drawing.Size(92, 20)
        txt_LiftName.TabIndex = 12
        txt_LiftName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_LiftZ
        '
        txt_LiftZ.ForeColor = System.Drawing.Color.Blue
        txt_LiftZ.Location = New System.Drawing.Point(166, 152)
        txt_LiftZ.Name = "txt_LiftZ"
        txt_LiftZ.Size = New System.Drawing.Size(43, 20)
        txt_LiftZ.TabIndex = 8
        txt_LiftZ.Text = "0"
        txt_LiftZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_LiftY
        '
        txt_LiftY.ForeColor = System.Drawing.Color.Blue
        txt_LiftY.Location = New System.Drawing.Point(117, 152)
        txt_LiftY.Name = "txt_LiftY"
        txt_LiftY.Size = New System.Drawing.Size(43, 20)
        txt_LiftY.TabIndex = 7
        txt_LiftY.Text = "0"
        txt_LiftY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_LiftX
        '
        txt_LiftX.ForeColor = System.Drawing.Color.Blue
        txt_LiftX.Location = New System.Drawing.Point(68, 152)
        txt_LiftX.Name = "txt_LiftX"
        txt_LiftX.Size = New System.Drawing.Size(43, 20)
        txt_LiftX.TabIndex = 6
        txt_LiftX.Text = "0"
        txt_LiftX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label218
        '
        Label218.AutoSize = True
        Label218.Location = New System.Drawing.Point(181, 136)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(14, 13)
        Label218.TabIndex = 174
        Label218.Text = "Z"
        '
        'Label219
        '
        Label219.AutoSize = True
        Label219.Location = New System.Drawing.Point(132, 136)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(14, 13)
        Label219.TabIndex = 173
        Label219.Text = "Y"
        '
        'Label220
        '
        Label220.AutoSize = True
        Label220.Location = New System.Drawing.Point(84, 136)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(14, 13)
        Label220.TabIndex = 172
        Label220.Text = "X"
        '
        'Label221
        '
        Label221.AutoSize = True
        Label221.Location = New System.Drawing.Point(28, 152)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(34, 13)
        Label221.TabIndex = 171
        Label221.Text = "Origin"
        '
        'tabExit
        '
        tabExit.Controls.Add(chk_AlwaysTake)
        tabExit.Controls.Add(cmb_AllocateExits_Exit)
        tabExit.Controls.Add(Label222)
        tabExit.Controls.Add(Label223)
        tabExit.Controls.Add(Label224)
        tabExit.Controls.Add(Label225)
        tabExit.Controls.Add(Label226)
        tabExit.Controls.Add(Label227)
        tabExit.Controls.Add(Label228)
        tabExit.Controls.Add(Label229)
        tabExit.Controls.Add(Label230)
        tabExit.Controls.Add(txt_ExitDuration)
        tabExit.Controls.Add(txt_ExitOff)
        tabExit.Controls.Add(Label231)
        tabExit.Controls.Add(Label232)
        tabExit.Controls.Add(txt_ExitStart)
        tabExit.Controls.Add(Label233)
        tabExit.Controls.Add(Label234)
        tabExit.Controls.Add(txt_AllocationType)
        tabExit.Controls.Add(grp_ExitVents)
        tabExit.Controls.Add(PictureBox10)
        tabExit.Controls.Add(Panel1)
        tabExit.Controls.Add(Label237)
        tabExit.Controls.Add(Label238)
        tabExit.Controls.Add(Label239)
        tabExit.Controls.Add(txt_ExitWidth)
        tabExit.Controls.Add(Label240)
        tabExit.Controls.Add(txt_ExitName)
        tabExit.Location = New System.Drawing.Point(4, 22)
        tabExit.Name = "tabExit"
        tabExit.Padding = New System.Windows.Forms.Padding(3)
        tabExit.Size = New System.Drawing.Size(588, 606)
        tabExit.TabIndex = 4
        tabExit.Text = "Exit"
        tabExit.UseVisualStyleBackColor = True
        '
        'chk_AlwaysTake
        '
        chk_AlwaysTake.AutoSize = True
        chk_AlwaysTake.Location = New System.Drawing.Point(28, 555)
        chk_AlwaysTake.Name = "chk_AlwaysTake"
        chk_AlwaysTake.Size = New System.Drawing.Size(177, 17)
        chk_AlwaysTake.TabIndex = 148
        chk_AlwaysTake.Text = "Always take people close to exit"
        chk_AlwaysTake.UseVisualStyleBackColor = True
        '
        'cmb_AllocateExits_Exit
        '
        cmb_AllocateExits_Exit.FormattingEnabled = True
        cmb_AllocateExits_Exit.Location = New System.Drawing.Point(30, 509)
        cmb_AllocateExits_Exit.Name = "cmb_AllocateExits_Exit"
        cmb_AllocateExits_Exit.Size = New System.Drawing.Size(104, 21)
        cmb_AllocateExits_Exit.TabIndex = 146
        '
        'Label222
        '
        Label222.AutoSize = True
        Label222.Location = New System.Drawing.Point(140, 512)
        Label222.Name = "Label222"
        Label222.Size = New System.Drawing.Size(44, 13)
        Label222.TabIndex = 147
        Label222.Text = "# or ref."
        '
        'Label223
        '
        Label223.Location = New System.Drawing.Point(25, 434)
        Label223.Name = "Label223"
        Label223.Size = New System.Drawing.Size(198, 72)
        Label223.TabIndex = 143
        Label223.Text = "Used to control which next exit is used by occupants going through this exit.  Ma" & _
            "y be a value or distribution.  If this is used it OVERIDES the 'Allocate Exit' F" & _
            "unction within the zone."
        '
        'Label224
        '
        Label224.AutoSize = True
        Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label224.Location = New System.Drawing.Point(25, 413)
        Label224.Name = "Label224"
        Label224.Size = New System.Drawing.Size(159, 13)
        Label224.TabIndex = 142
        Label224.Text = "Occupants Next Exit Type:"
        '
        'Label225
        '
        Label225.AutoSize = True
        Label225.Location = New System.Drawing.Point(388, 439)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(62, 13)
        Label225.TabIndex = 24
        Label225.Text = "Off duration"
        '
        'Label226
        '
        Label226.AutoSize = True
        Label226.Location = New System.Drawing.Point(388, 410)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(62, 13)
        Label226.TabIndex = 21
        Label226.Text = "On duration"
        '
        'Label227
        '
        Label227.AutoSize = True
        Label227.Location = New System.Drawing.Point(388, 384)
        Label227.Name = "Label227"
        Label227.Size = New System.Drawing.Size(51, 13)
        Label227.TabIndex = 18
        Label227.Text = "Start time"
        '
        'Label228
        '
        Label228.AutoSize = True
        Label228.Location = New System.Drawing.Point(494, 439)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(12, 13)
        Label228.TabIndex = 26
        Label228.Text = "s"
        '
        'Label229
        '
        Label229.AutoSize = True
        Label229.Location = New System.Drawing.Point(494, 413)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(12, 13)
        Label229.TabIndex = 23
        Label229.Text = "s"
        '
        'Label230
        '
        Label230.AutoSize = True
        Label230.Location = New System.Drawing.Point(494, 387)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(12, 13)
        Label230.TabIndex = 20
        Label230.Text = "s"
        '
        'txt_ExitDuration
        '
        txt_ExitDuration.ForeColor = System.Drawing.SystemColors.WindowText
        txt_ExitDuration.Location = New System.Drawing.Point(445, 410)
        txt_ExitDuration.Name = "txt_ExitDuration"
        txt_ExitDuration.Size = New System.Drawing.Size(43, 20)
        txt_ExitDuration.TabIndex = 22
        txt_ExitDuration.Text = "0"
        txt_ExitDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ExitOff
        '
        txt_ExitOff.ForeColor = System.Drawing.SystemColors.WindowText
        txt_ExitOff.Location = New System.Drawing.Point(445, 436)
        txt_ExitOff.Name = "txt_ExitOff"
        txt_ExitOff.Size = New System.Drawing.Size(43, 20)
        txt_ExitOff.TabIndex = 25
        txt_ExitOff.Text = "0"
        txt_ExitOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label231
        '
        Label231.Location = New System.Drawing.Point(338, 361)
        Label231.Name = "Label231"
        Label231.Size = New System.Drawing.Size(198, 20)
        Label231.TabIndex = 17
        Label231.Text = "Use to switch exits on and off. "
        '
        'Label232
        '
        Label232.AutoSize = True
        Label232.Location = New System.Drawing.Point(338, 340)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(80, 13)
        Label232.TabIndex = 16
        Label232.Text = "Exit on/off rate:"
        '
        'txt_ExitStart
        '
        txt_ExitStart.ForeColor = System.Drawing.SystemColors.WindowText
        txt_ExitStart.Location = New System.Drawing.Point(445, 384)
        txt_ExitStart.Name = "txt_ExitStart"
        txt_ExitStart.Size = New System.Drawing.Size(43, 20)
        txt_ExitStart.TabIndex = 19
        txt_ExitStart.Text = "0"
        txt_ExitStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label233
        '
        Label233.Location = New System.Drawing.Point(25, 352)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(198, 29)
        Label233.TabIndex = 14
        Label233.Text = "Used to determine occupant distribution to exits."
        '
        'Label234
        '
        Label234.AutoSize = True
        Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label234.Location = New System.Drawing.Point(25, 331)
        Label234.Name = "Label234"
        Label234.Size = New System.Drawing.Size(64, 13)
        Label234.TabIndex = 13
        Label234.Text = "Exit Type:"
        '
        'txt_AllocationType
        '
        txt_AllocationType.ForeColor = System.Drawing.SystemColors.WindowText
        txt_AllocationType.Location = New System.Drawing.Point(28, 384)
        txt_AllocationType.Name = "txt_AllocationType"
        txt_AllocationType.Size = New System.Drawing.Size(43, 20)
        txt_AllocationType.TabIndex = 15
        txt_AllocationType.Text = "0"
        txt_AllocationType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grp_ExitVents
        '
        grp_ExitVents.Controls.Add(Label235)
        grp_ExitVents.Controls.Add(txt_VentProb)
        grp_ExitVents.Controls.Add(Label236)
        grp_ExitVents.Location = New System.Drawing.Point(30, 253)
        grp_ExitVents.Name = "grp_ExitVents"
        grp_ExitVents.Size = New System.Drawing.Size(201, 52)
        grp_ExitVents.TabIndex = 7
        '
        'Label235
        '
        Label235.AutoSize = True
        Label235.Location = New System.Drawing.Point(3, 16)
        Label235.Name = "Label235"
        Label235.Size = New System.Drawing.Size(119, 13)
        Label235.TabIndex = 0
        Label235.Text = "Probability used as vent"
        '
        'txt_VentProb
        '
        txt_VentProb.ForeColor = System.Drawing.SystemColors.WindowText
        txt_VentProb.Location = New System.Drawing.Point(128, 16)
        txt_VentProb.Name = "txt_VentProb"
        txt_VentProb.Size = New System.Drawing.Size(43, 20)
        txt_VentProb.TabIndex = 1
        txt_VentProb.Text = "0"
        txt_VentProb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label236
        '
        Label236.AutoSize = True
        Label236.Location = New System.Drawing.Point(174, 23)
        Label236.Name = "Label236"
        Label236.Size = New System.Drawing.Size(14, 13)
        Label236.TabIndex = 2
        Label236.Text = "#"
        '
        'PictureBox10
        '
        PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        PictureBox10.Location = New System.Drawing.Point(341, 13)
        PictureBox10.Name = "PictureBox10"
        PictureBox10.Size = New System.Drawing.Size(234, 306)
        PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        PictureBox10.TabIndex = 141
        PictureBox10.TabStop = False
        '
        'Panel1
        '
        Panel1.Controls.Add(radCorridor)
        Panel1.Controls.Add(radStair)
        Panel1.Controls.Add(RadDoor)
        Panel1.Location = New System.Drawing.Point(114, 161)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(89, 77)
        Panel1.TabIndex = 6
        '
        'radCorridor
        '
        radCorridor.AutoSize = True
        radCorridor.Location = New System.Drawing.Point(3, 49)
        radCorridor.Name = "radCorridor"
        radCorridor.Size = New System.Drawing.Size(61, 17)
        radCorridor.TabIndex = 2
        radCorridor.Text = "Corridor"
        radCorridor.UseVisualStyleBackColor = True
        '
        'radStair
        '
        radStair.AutoSize = True
        radStair.Location = New System.Drawing.Point(3, 26)
        radStair.Name = "radStair"
        radStair.Size = New System.Drawing.Size(46, 17)
        radStair.TabIndex = 1
        radStair.Text = "Stair"
        radStair.UseVisualStyleBackColor = True
        '
        'RadDoor
        '
        RadDoor.AutoSize = True
        RadDoor.Checked = True
        RadDoor.Location = New System.Drawing.Point(3, 3)
        RadDoor.Name = "RadDoor"
        RadDoor.Size = New System.Drawing.Size(48, 17)
        RadDoor.TabIndex = 0
        RadDoor.TabStop = True
        RadDoor.Text = "Door"
        RadDoor.UseVisualStyleBackColor = True
        '
        'Label237
        '
        Label237.AutoSize = True
        Label237.Location = New System.Drawing.Point(25, 161)
        Label237.Name = "Label237"
        Label237.Size = New System.Drawing.Size(31, 13)
        Label237.TabIndex = 5
        Label237.Text = "Type"
        '
        'Label238
        '
        Label238.AutoSize = True
        Label238.Location = New System.Drawing.Point(25, 120)
        Label238.Name = "Label238"
        Label238.Size = New System.Drawing.Size(35, 13)
        Label238.TabIndex = 2
        Label238.Text = "Width"
        '
        'Label239
        '
        Label239.AutoSize = True
        Label239.Location = New System.Drawing.Point(160, 127)
        Label239.Name = "Label239"
        Label239.Size = New System.Drawing.Size(15, 13)
        Label239.TabIndex = 4
        Label239.Text = "m"
        '
        'txt_ExitWidth
        '
        txt_ExitWidth.ForeColor = System.Drawing.SystemColors.WindowText
        txt_ExitWidth.Location = New System.Drawing.Point(114, 120)
        txt_ExitWidth.Name = "txt_ExitWidth"
        txt_ExitWidth.Size = New System.Drawing.Size(43, 20)
        txt_ExitWidth.TabIndex = 3
        txt_ExitWidth.Text = "0"
        txt_ExitWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label240
        '
        Label240.AutoSize = True
        Label240.Location = New System.Drawing.Point(25, 45)
        Label240.Name = "Label240"
        Label240.Size = New System.Drawing.Size(35, 13)
        Label240.TabIndex = 0
        Label240.Text = "Name"
        '
        'txt_ExitName
        '
        txt_ExitName.Location = New System.Drawing.Point(114, 45)
        txt_ExitName.Name = "txt_ExitName"
        txt_ExitName.Size = New System.Drawing.Size(99, 20)
        txt_ExitName.TabIndex = 1
        txt_ExitName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabHRR
        '
        tabHRR.Controls.Add(rad_DataFile)
        tabHRR.Controls.Add(rad_User)
        tabHRR.Controls.Add(grp_Data)
        tabHRR.Controls.Add(grp_User)
        tabHRR.Controls.Add(Label261)
        tabHRR.Controls.Add(txt_HRRName)
        tabHRR.Location = New System.Drawing.Point(4, 22)
        tabHRR.Name = "tabHRR"
        tabHRR.Size = New System.Drawing.Size(588, 606)
        tabHRR.TabIndex = 5
        tabHRR.Text = "Heat Release Rate"
        tabHRR.UseVisualStyleBackColor = True
        '
        'rad_DataFile
        '
        rad_DataFile.AutoSize = True
        rad_DataFile.Location = New System.Drawing.Point(425, 51)
        rad_DataFile.Name = "rad_DataFile"
        rad_DataFile.Size = New System.Drawing.Size(67, 17)
        rad_DataFile.TabIndex = 179
        rad_DataFile.Text = "Data File"
        rad_DataFile.UseVisualStyleBackColor = True
        '
        'rad_User
        '
        rad_User.AutoSize = True
        rad_User.Checked = True
        rad_User.Location = New System.Drawing.Point(425, 28)
        rad_User.Name = "rad_User"
        rad_User.Size = New System.Drawing.Size(97, 17)
        rad_User.TabIndex = 2
        rad_User.TabStop = True
        rad_User.Text = "User Controlled"
        rad_User.UseVisualStyleBackColor = True
        '
        'grp_Data
        '
        grp_Data.Controls.Add(cmb_FilePath)
        grp_Data.Location = New System.Drawing.Point(24, 540)
        grp_Data.Name = "grp_Data"
        grp_Data.Size = New System.Drawing.Size(547, 59)
        grp_Data.TabIndex = 177
        grp_Data.TabStop = False
        grp_Data.Text = "Data File"
        '
        'cmb_FilePath
        '
        cmb_FilePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cmb_FilePath.FormattingEnabled = True
        cmb_FilePath.Items.AddRange(New Object() {"", "(Browse)"})
        cmb_FilePath.Location = New System.Drawing.Point(6, 19)
        cmb_FilePath.Name = "cmb_FilePath"
        cmb_FilePath.Size = New System.Drawing.Size(525, 21)
        cmb_FilePath.TabIndex = 2
        '
        'grp_User
        '
        grp_User.Controls.Add(Label241)
        grp_User.Controls.Add(cmb_HRR_ActivationType)
        grp_User.Controls.Add(lab_HRR_Value)
        grp_User.Controls.Add(txt_HRR_Value)
        grp_User.Controls.Add(Label242)
        grp_User.Controls.Add(Label243)
        grp_User.Controls.Add(txt_FuelLoad)
        grp_User.Controls.Add(Label244)
        grp_User.Controls.Add(Label245)
        grp_User.Controls.Add(Chk_UseArea)
        grp_User.Controls.Add(Label246)
        grp_User.Controls.Add(txt_Calorific)
        grp_User.Controls.Add(Label247)
        grp_User.Controls.Add(Label248)
        grp_User.Controls.Add(txt_Seconds)
        grp_User.Controls.Add(chk_Sprinklers)
        grp_User.Controls.Add(txt_HHRPerArea)
        grp_User.Controls.Add(chk_Manual)
        grp_User.Controls.Add(Label249)
        grp_User.Controls.Add(Label250)
        grp_User.Controls.Add(txt_AreaOfFire)
        grp_User.Controls.Add(chk_FireGrowth)
        grp_User.Controls.Add(cmb_FireGrowth)
        grp_User.Controls.Add(grp_Spks)
        grp_User.Location = New System.Drawing.Point(23, 18)
        grp_User.Name = "grp_User"
        grp_User.Size = New System.Drawing.Size(396, 516)
        grp_User.TabIndex = 0
        grp_User.TabStop = False
        grp_User.Text = "User controlled"
        '
        'Label241
        '
        Label241.AutoSize = True
        Label241.Location = New System.Drawing.Point(117, 208)
        Label241.Name = "Label241"
        Label241.Size = New System.Drawing.Size(58, 13)
        Label241.TabIndex = 13
        Label241.Text = "Start when"
        '
        'cmb_HRR_ActivationType
        '
        cmb_HRR_ActivationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmb_HRR_ActivationType.FormattingEnabled = True
        cmb_HRR_ActivationType.Items.AddRange(New Object() {"Time", "Temperature", "Visibility"})
        cmb_HRR_ActivationType.Location = New System.Drawing.Point(198, 205)
        cmb_HRR_ActivationType.Name = "cmb_HRR_ActivationType"
        cmb_HRR_ActivationType.Size = New System.Drawing.Size(106, 21)
        cmb_HRR_ActivationType.TabIndex = 14
        '
        'lab_HRR_Value
        '
        lab_HRR_Value.AutoSize = True
        lab_HRR_Value.Location = New System.Drawing.Point(244, 239)
        lab_HRR_Value.Name = "lab_HRR_Value"
        lab_HRR_Value.Size = New System.Drawing.Size(24, 13)
        lab_HRR_Value.TabIndex = 16
        lab_HRR_Value.Text = "sec"
        '
        'txt_HRR_Value
        '
        txt_HRR_Value.Location = New System.Drawing.Point(198, 232)
        txt_HRR_Value.Name = "txt_HRR_Value"
        txt_HRR_Value.Size = New System.Drawing.Size(43, 20)
        txt_HRR_Value.TabIndex = 15
        txt_HRR_Value.Text = "0"
        txt_HRR_Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label242
        '
        Label242.AutoSize = True
        Label242.Location = New System.Drawing.Point(35, 28)
        Label242.Name = "Label242"
        Label242.Size = New System.Drawing.Size(104, 13)
        Label242.TabIndex = 164
        Label242.Text = "Maximum area of fire"
        '
        'Label243
        '
        Label243.AutoSize = True
        Label243.Location = New System.Drawing.Point(35, 77)
        Label243.Name = "Label243"
        Label243.Size = New System.Drawing.Size(93, 13)
        Label243.TabIndex = 2
        Label243.Text = "HRR per unit area"
        '
        'txt_FuelLoad
        '
        txt_FuelLoad.ForeColor = System.Drawing.SystemColors.WindowText
        txt_FuelLoad.Location = New System.Drawing.Point(197, 153)
        txt_FuelLoad.Name = "txt_FuelLoad"
        txt_FuelLoad.Size = New System.Drawing.Size(43, 20)
        txt_FuelLoad.TabIndex = 8
        txt_FuelLoad.Text = "0"
        txt_FuelLoad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label244
        '
        Label244.AutoSize = True
        Label244.Location = New System.Drawing.Point(243, 81)
        Label244.Name = "Label244"
        Label244.Size = New System.Drawing.Size(43, 13)
        Label244.TabIndex = 3
        Label244.Text = "kW/m2"
        '
        'Label245
        '
        Label245.AutoSize = True
        Label245.Enabled = False
        Label245.Location = New System.Drawing.Point(243, 134)
        Label245.Name = "Label245"
        Label245.Size = New System.Drawing.Size(24, 13)
        Label245.TabIndex = 6
        Label245.Text = "sec"
        '
        'Chk_UseArea
        '
        Chk_UseArea.AutoSize = True
        Chk_UseArea.Location = New System.Drawing.Point(38, 51)
        Chk_UseArea.Name = "Chk_UseArea"
        Chk_UseArea.Size = New System.Drawing.Size(203, 17)
        Chk_UseArea.TabIndex = 1
        Chk_UseArea.Text = "Use the zone area as total area of fire"
        Chk_UseArea.UseVisualStyleBackColor = True
        '
        'Label246
        '
        Label246.AutoSize = True
        Label246.Location = New System.Drawing.Point(243, 186)
        Label246.Name = "Label246"
        Label246.Size = New System.Drawing.Size(35, 13)
        Label246.TabIndex = 12
        Label246.Text = "kJ/kg"
        '
        'txt_Calorific
        '
        txt_Calorific.ForeColor = System.Drawing.SystemColors.WindowText
        txt_Calorific.Location = New System.Drawing.Point(197, 179)
        txt_Calorific.Name = "txt_Calorific"
        txt_Calorific.Size = New System.Drawing.Size(43, 20)
        txt_Calorific.TabIndex = 11
        txt_Calorific.Text = "1"
        txt_Calorific.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label247
        '
        Label247.AutoSize = True
        Label247.Location = New System.Drawing.Point(243, 160)
        Label247.Name = "Label247"
        Label247.Size = New System.Drawing.Size(38, 13)
        Label247.TabIndex = 9
        Label247.Text = "kg/m2"
        '
        'Label248
        '
        Label248.AutoSize = True
        Label248.Location = New System.Drawing.Point(243, 32)
        Label248.Name = "Label248"
        Label248.Size = New System.Drawing.Size(21, 13)
        Label248.TabIndex = 1
        Label248.Text = "m2"
        '
        'txt_Seconds
        '
        txt_Seconds.Enabled = False
        txt_Seconds.Location = New System.Drawing.Point(197, 127)
        txt_Seconds.Name = "txt_Seconds"
        txt_Seconds.Size = New System.Drawing.Size(43, 20)
        txt_Seconds.TabIndex = 3
        txt_Seconds.Text = "0"
        txt_Seconds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk_Sprinklers
        '
        chk_Sprinklers.AutoSize = True
        chk_Sprinklers.Location = New System.Drawing.Point(38, 254)
        chk_Sprinklers.Name = "chk_Sprinklers"
        chk_Sprinklers.Size = New System.Drawing.Size(139, 17)
        chk_Sprinklers.TabIndex = 17
        chk_Sprinklers.Text = "Sprinkler controlled fire?"
        chk_Sprinklers.UseVisualStyleBackColor = True
        '
        'txt_HHRPerArea
        '
        txt_HHRPerArea.Location = New System.Drawing.Point(197, 74)
        txt_HHRPerArea.Name = "txt_HHRPerArea"
        txt_HHRPerArea.Size = New System.Drawing.Size(43, 20)
        txt_HHRPerArea.TabIndex = 1
        txt_HHRPerArea.Text = "0"
        txt_HHRPerArea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk_Manual
        '
        chk_Manual.AutoSize = True
        chk_Manual.Location = New System.Drawing.Point(38, 127)
        chk_Manual.Name = "chk_Manual"
        chk_Manual.Size = New System.Drawing.Size(120, 17)
        chk_Manual.TabIndex = 4
        chk_Manual.Text = "Manually flashover?"
        chk_Manual.UseVisualStyleBackColor = True
        '
        'Label249
        '
        Label249.AutoSize = True
        Label249.Location = New System.Drawing.Point(35, 179)
        Label249.Name = "Label249"
        Label249.Size = New System.Drawing.Size(73, 13)
        Label249.TabIndex = 10
        Label249.Text = "Calorific value"
        '
        'Label250
        '
        Label250.AutoSize = True
        Label250.Location = New System.Drawing.Point(35, 153)
        Label250.Name = "Label250"
        Label250.Size = New System.Drawing.Size(86, 13)
        Label250.TabIndex = 7
        Label250.Text = "Fuel load density"
        '
        'txt_AreaOfFire
        '
        txt_AreaOfFire.ForeColor = System.Drawing.SystemColors.WindowText
        txt_AreaOfFire.Location = New System.Drawing.Point(197, 25)
        txt_AreaOfFire.Name = "txt_AreaOfFire"
        txt_AreaOfFire.Size = New System.Drawing.Size(43, 20)
        txt_AreaOfFire.TabIndex = 0
        txt_AreaOfFire.Text = "0"
        txt_AreaOfFire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk_FireGrowth
        '
        chk_FireGrowth.AutoSize = True
        chk_FireGrowth.Location = New System.Drawing.Point(38, 100)
        chk_FireGrowth.Name = "chk_FireGrowth"
        chk_FireGrowth.Size = New System.Drawing.Size(84, 17)
        chk_FireGrowth.TabIndex = 2
        chk_FireGrowth.Text = "Fire growth?"
        chk_FireGrowth.UseVisualStyleBackColor = True
        '
        'cmb_FireGrowth
        '
        cmb_FireGrowth.Enabled = False
        cmb_FireGrowth.FormattingEnabled = True
        cmb_FireGrowth.Items.AddRange(New Object() {"Slow", "Medium", "Fast", "Ultra Fast"})
        cmb_FireGrowth.Location = New System.Drawing.Point(197, 100)
        cmb_FireGrowth.Name = "cmb_FireGrowth"
        cmb_FireGrowth.Size = New System.Drawing.Size(106, 21)
        cmb_FireGrowth.TabIndex = 2
        '
        'grp_Spks
        '
        grp_Spks.Controls.Add(chk_LimitHRR)
        grp_Spks.Controls.Add(Label251)
        grp_Spks.Controls.Add(txt_MaxSmokeTemp)
        grp_Spks.Controls.Add(chk_LimitTemp)
        grp_Spks.Controls.Add(Label252)
        grp_Spks.Controls.Add(Label253)
        grp_Spks.Controls.Add(Label254)
        grp_Spks.Controls.Add(txt_Horizontal)
        grp_Spks.Controls.Add(Label255)
        grp_Spks.Controls.Add(Label256)
        grp_Spks.Controls.Add(Label257)
        grp_Spks.Controls.Add(Label258)
        grp_Spks.Controls.Add(txt_RTI)
        grp_Spks.Controls.Add(txt_ActivationTemp)
        grp_Spks.Controls.Add(Label259)
        grp_Spks.Controls.Add(Label260)
        grp_Spks.Controls.Add(txt_Vertical)
        grp_Spks.Enabled = False
        grp_Spks.Location = New System.Drawing.Point(38, 277)
        grp_Spks.Name = "grp_Spks"
        grp_Spks.Size = New System.Drawing.Size(307, 231)
        grp_Spks.TabIndex = 18
        grp_Spks.TabStop = False
        grp_Spks.Text = "Sprinkler Controlled Fire"
        '
        'chk_LimitHRR
        '
        chk_LimitHRR.AutoSize = True
        chk_LimitHRR.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        chk_LimitHRR.Location = New System.Drawing.Point(104, 204)
        chk_LimitHRR.Name = "chk_LimitHRR"
        chk_LimitHRR.Size = New System.Drawing.Size(129, 17)
        chk_LimitHRR.TabIndex = 7
        chk_LimitHRR.Text = "Limit heat release rate"
        chk_LimitHRR.UseVisualStyleBackColor = True
        '
        'Label251
        '
        Label251.AutoSize = True
        Label251.Location = New System.Drawing.Point(236, 185)
        Label251.Name = "Label251"
        Label251.Size = New System.Drawing.Size(14, 13)
        Label251.TabIndex = 3
        Label251.Text = "C"
        '
        'txt_MaxSmokeTemp
        '
        txt_MaxSmokeTemp.Location = New System.Drawing.Point(190, 178)
        txt_MaxSmokeTemp.Name = "txt_MaxSmokeTemp"
        txt_MaxSmokeTemp.Size = New System.Drawing.Size(43, 20)
        txt_MaxSmokeTemp.TabIndex = 6
        txt_MaxSmokeTemp.Text = "100"
        txt_MaxSmokeTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chk_LimitTemp
        '
        chk_LimitTemp.AutoSize = True
        chk_LimitTemp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        chk_LimitTemp.Location = New System.Drawing.Point(93, 155)
        chk_LimitTemp.Name = "chk_LimitTemp"
        chk_LimitTemp.Size = New System.Drawing.Size(140, 17)
        chk_LimitTemp.TabIndex = 5
        chk_LimitTemp.Text = "Limit smoke temperature"
        chk_LimitTemp.UseVisualStyleBackColor = True
        '
        'Label252
        '
        Label252.AutoSize = True
        Label252.Location = New System.Drawing.Point(8, 132)
        Label252.Name = "Label252"
        Label252.Size = New System.Drawing.Size(257, 13)
        Label252.TabIndex = 4
        Label252.Text = "On activation of the sprinkler system do the following:"
        '
        'Label253
        '
        Label253.AutoSize = True
        Label253.Location = New System.Drawing.Point(28, 107)
        Label253.Name = "Label253"
        Label253.Size = New System.Drawing.Size(76, 13)
        Label253.TabIndex = 177
        Label253.Text = "Horizontal dist."
        '
        'Label254
        '
        Label254.AutoSize = True
        Label254.Location = New System.Drawing.Point(236, 111)
        Label254.Name = "Label254"
        Label254.Size = New System.Drawing.Size(15, 13)
        Label254.TabIndex = 176
        Label254.Text = "m"
        '
        'txt_Horizontal
        '
        txt_Horizontal.Location = New System.Drawing.Point(190, 104)
        txt_Horizontal.Name = "txt_Horizontal"
        txt_Horizontal.Size = New System.Drawing.Size(43, 20)
        txt_Horizontal.TabIndex = 3
        txt_Horizontal.Text = "0"
        txt_Horizontal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label255
        '
        Label255.AutoSize = True
        Label255.Location = New System.Drawing.Point(28, 55)
        Label255.Name = "Label255"
        Label255.Size = New System.Drawing.Size(25, 13)
        Label255.TabIndex = 174
        Label255.Text = "RTI"
        '
        'Label256
        '
        Label256.AutoSize = True
        Label256.Location = New System.Drawing.Point(28, 29)
        Label256.Name = "Label256"
        Label256.Size = New System.Drawing.Size(83, 13)
        Label256.TabIndex = 173
        Label256.Text = "Activation temp."
        '
        'Label257
        '
        Label257.AutoSize = True
        Label257.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!)
        Label257.Location = New System.Drawing.Point(236, 59)
        Label257.Name = "Label257"
        Label257.Size = New System.Drawing.Size(70, 12)
        Label257.TabIndex = 172
        Label257.Text = "m^(1/2).S^(1/2)"
        '
        'Label258
        '
        Label258.AutoSize = True
        Label258.Location = New System.Drawing.Point(236, 33)
        Label258.Name = "Label258"
        Label258.Size = New System.Drawing.Size(14, 13)
        Label258.TabIndex = 171
        Label258.Text = "C"
        '
        'txt_RTI
        '
        txt_RTI.Location = New System.Drawing.Point(190, 52)
        txt_RTI.Name = "txt_RTI"
        txt_RTI.Size = New System.Drawing.Size(43, 20)
        txt_RTI.TabIndex = 1
        txt_RTI.Text = "0"
        txt_RTI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ActivationTemp
        '
        txt_ActivationTemp.ForeColor = System.Drawing.SystemColors.WindowText
        txt_ActivationTemp.Location = New System.Drawing.Point(190, 26)
        txt_ActivationTemp.Name = "txt_ActivationTemp"
        txt_ActivationTemp.Size = New System.Drawing.Size(43, 20)
        txt_ActivationTemp.TabIndex = 0
        txt_ActivationTemp.Text = "0"
        txt_ActivationTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label259
        '
        Label259.AutoSize = True
        Label259.Location = New System.Drawing.Point(28, 81)
        Label259.Name = "Label259"
        Label259.Size = New System.Drawing.Size(64, 13)
        Label259.TabIndex = 170
        Label259.Text = "Vertical dist."
        '
        'Label260
        '
        Label260.AutoSize = True
        Label260.Location = New System.Drawing.Point(236, 85)
        Label260.Name = "Label260"
        Label260.Size = New System.Drawing.Size(15, 13)
        Label260.TabIndex = 169
        Label260.Text = "m"
        '
        'txt_Vertical
        '
        txt_Vertical.Location = New System.Drawing.Point(190, 78)
        txt_Vertical.Name = "txt_Vertical"
        txt_Vertical.Size = New System.Drawing.Size(43, 20)
        txt_Vertical.TabIndex = 2
        txt_Vertical.Text = "0"
        txt_Vertical.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label261
        '
        Label261.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Label261.AutoSize = True
        Label261.Location = New System.Drawing.Point(422, 76)
        Label261.Name = "Label261"
        Label261.Size = New System.Drawing.Size(35, 13)
        Label261.TabIndex = 175
        Label261.Text = "Name"
        '
        'txt_HRRName
        '
        txt_HRRName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        txt_HRRName.Location = New System.Drawing.Point(425, 99)
        txt_HRRName.Name = "txt_HRRName"
        txt_HRRName.Size = New System.Drawing.Size(92, 20)
        txt_HRRName.TabIndex = 4
        txt_HRRName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabVent
        '
        tabVent.Controls.Add(panWindowOnly)
        tabVent.Controls.Add(Chk_Mechanical)
        tabVent.Controls.Add(grp_Mechanical)
        tabVent.Controls.Add(chk_Natural)
        tabVent.Controls.Add(Label276)
        tabVent.Controls.Add(txt_VentName)
        tabVent.Controls.Add(grp_Natural)
        tabVent.Location = New System.Drawing.Point(4, 22)
        tabVent.Name = "tabVent"
        tabVent.Size = New System.Drawing.Size(588, 606)
        tabVent.TabIndex = 6
        tabVent.Text = "Ventilation"
        tabVent.UseVisualStyleBackColor = True
        '
        'panWindowOnly
        '
        panWindowOnly.Controls.Add(Label262)
        panWindowOnly.Controls.Add(txt_balHeight)
        panWindowOnly.Controls.Add(Label263)
        panWindowOnly.Controls.Add(Label264)
        panWindowOnly.Controls.Add(txt_balDepth)
        panWindowOnly.Controls.Add(Label265)
        panWindowOnly.Controls.Add(Label266)
        panWindowOnly.Controls.Add(Label267)
        panWindowOnly.Controls.Add(chk_PlumeAdherred)
        panWindowOnly.Controls.Add(Label268)
        panWindowOnly.Controls.Add(cmbPlumeType)
        panWindowOnly.Controls.Add(txt_ChannellingWidth)
        panWindowOnly.Location = New System.Drawing.Point(12, 190)
        panWindowOnly.Name = "panWindowOnly"
        panWindowOnly.Size = New System.Drawing.Size(360, 114)
        panWindowOnly.TabIndex = 194
        '
        'Label262
        '
        Label262.AutoSize = True
        Label262.Location = New System.Drawing.Point(343, 57)
        Label262.Name = "Label262"
        Label262.Size = New System.Drawing.Size(15, 13)
        Label262.TabIndex = 201
        Label262.Text = "m"
        '
        'txt_balHeight
        '
        txt_balHeight.Location = New System.Drawing.Point(308, 54)
        txt_balHeight.Name = "txt_balHeight"
        txt_balHeight.Size = New System.Drawing.Size(30, 20)
        txt_balHeight.TabIndex = 200
        txt_balHeight.Text = "0"
        txt_balHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label263
        '
        Label263.AutoSize = True
        Label263.Location = New System.Drawing.Point(249, 57)
        Label263.Name = "Label263"
        Label263.Size = New System.Drawing.Size(60, 13)
        Label263.TabIndex = 199
        Label263.Text = "Balc height"
        '
        'Label264
        '
        Label264.AutoSize = True
        Label264.Location = New System.Drawing.Point(226, 56)
        Label264.Name = "Label264"
        Label264.Size = New System.Drawing.Size(15, 13)
        Label264.TabIndex = 198
        Label264.Text = "m"
        '
        'txt_balDepth
        '
        txt_balDepth.Location = New System.Drawing.Point(190, 54)
        txt_balDepth.Name = "txt_balDepth"
        txt_balDepth.Size = New System.Drawing.Size(30, 20)
        txt_balDepth.TabIndex = 197
        txt_balDepth.Text = "0"
        txt_balDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label265
        '
        Label265.AutoSize = True
        Label265.Location = New System.Drawing.Point(130, 56)
        Label265.Name = "Label265"
        Label265.Size = New System.Drawing.Size(58, 13)
        Label265.TabIndex = 196
        Label265.Text = "Balc depth"
        '
        'Label266
        '
        Label266.AutoSize = True
        Label266.Location = New System.Drawing.Point(6, 10)
        Label266.Name = "Label266"
        Label266.Size = New System.Drawing.Size(163, 13)
        Label266.TabIndex = 189
        Label266.Text = "Select relevant spill plume model:"
        '
        'Label267
        '
        Label267.AutoSize = True
        Label267.Location = New System.Drawing.Point(7, 56)
        Label267.Name = "Label267"
        Label267.Size = New System.Drawing.Size(60, 13)
        Label267.TabIndex = 193
        Label267.Text = "Chan width"
        '
        'chk_PlumeAdherred
        '
        chk_PlumeAdherred.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        chk_PlumeAdherred.Location = New System.Drawing.Point(10, 79)
        chk_PlumeAdherred.Name = "chk_PlumeAdherred"
        chk_PlumeAdherred.Size = New System.Drawing.Size(295, 32)
        chk_PlumeAdherred.TabIndex = 188
        chk_PlumeAdherred.Text = "Plume adhered to wall above (reduces mass entrainment)"
        chk_PlumeAdherred.UseVisualStyleBackColor = True
        '
        'Label268
        '
        Label268.AutoSize = True
        Label268.Location = New System.Drawing.Point(109, 53)
        Label268.Name = "Label268"
        Label268.Size = New System.Drawing.Size(15, 13)
        Label268.TabIndex = 192
        Label268.Text = "m"
        '
        'cmbPlumeType
        '
        cmbPlumeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbPlumeType.FormattingEnabled = True
        cmbPlumeType.Items.AddRange(New Object() {"JFPE, R. Harrison M. Spearpoint (Eq. 22) [default]", "PD 7974-2 Eq32 (no end effects)", "PD 7974-2 Eq34 (with end effects)", "TM19 Eq 5.12 (window)", "TM19 Eq 5.13 (balcony inc. channelling)", "TM19 Eq 5.14 (balcony no channelling)"})
        cmbPlumeType.Location = New System.Drawing.Point(9, 26)
        cmbPlumeType.Name = "cmbPlumeType"
        cmbPlumeType.Size = New System.Drawing.Size(349, 21)
        cmbPlumeType.TabIndex = 190
        '
        'txt_ChannellingWidth
        '
        txt_ChannellingWidth.Location = New System.Drawing.Point(73, 54)
        txt_ChannellingWidth.Name = "txt_ChannellingWidth"
        txt_ChannellingWidth.Size = New System.Drawing.Size(30, 20)
        txt_ChannellingWidth.TabIndex = 191
        txt_ChannellingWidth.Text = "0"
        txt_ChannellingWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_Mechanical
        '
        Chk_Mechanical.AutoSize = True
        Chk_Mechanical.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Chk_Mechanical.Location = New System.Drawing.Point(320, 398)
        Chk_Mechanical.Name = "Chk_Mechanical"
        Chk_Mechanical.Size = New System.Drawing.Size(15, 14)
        Chk_Mechanical.TabIndex = 2
        Chk_Mechanical.UseVisualStyleBackColor = True
        '
        'grp_Mechanical
        '
        grp_Mechanical.Controls.Add(Label269)
        grp_Mechanical.Controls.Add(Label270)
        grp_Mechanical.Controls.Add(Label271)
        grp_Mechanical.Controls.Add(txt_ExtractPoints)
        grp_Mechanical.Controls.Add(lab_MechUnits)
        grp_Mechanical.Controls.Add(txt_MechValues)
        grp_Mechanical.Controls.Add(Label272)
        grp_Mechanical.Controls.Add(cmb_Mech_ActivationType)
        grp_Mechanical.Controls.Add(Label273)
        grp_Mechanical.Controls.Add(Label274)
        grp_Mechanical.Controls.Add(Label275)
        grp_Mechanical.Controls.Add(txt_Height)
        grp_Mechanical.Controls.Add(txt_Extract)
        grp_Mechanical.Location = New System.Drawing.Point(12, 387)
        grp_Mechanical.Name = "grp_Mechanical"
        grp_Mechanical.Size = New System.Drawing.Size(302, 176)
        grp_Mechanical.TabIndex = 3
        grp_Mechanical.TabStop = False
        grp_Mechanical.Text = "Mechanical ventilation"
        '
        'Label269
        '
        Label269.AutoSize = True
        Label269.Location = New System.Drawing.Point(236, 59)
        Label269.Name = "Label269"
        Label269.Size = New System.Drawing.Size(15, 13)
    End Sub

End Class
