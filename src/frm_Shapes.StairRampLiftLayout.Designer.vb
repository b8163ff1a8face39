Partial Class frm_Shapes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeStairRampLiftLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Shapes))
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(7, 13)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(35, 13)
        Me.Label137.TabIndex = 98
        Me.Label137.Text = "Name"
        '
        'txt_ZoneName
        '
        Me.txt_ZoneName.Location = New System.Drawing.Point(96, 13)
        Me.txt_ZoneName.Name = "txt_ZoneName"
        Me.txt_ZoneName.Size = New System.Drawing.Size(92, 20)
        Me.txt_ZoneName.TabIndex = 0
        Me.txt_ZoneName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ZoneZ
        '
        Me.txt_ZoneZ.ForeColor = System.Drawing.Color.Blue
        Me.txt_ZoneZ.Location = New System.Drawing.Point(145, 118)
        Me.txt_ZoneZ.Name = "txt_ZoneZ"
        Me.txt_ZoneZ.Size = New System.Drawing.Size(43, 20)
        Me.txt_ZoneZ.TabIndex = 5
        Me.txt_ZoneZ.Text = "0"
        Me.txt_ZoneZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ZoneY
        '
        Me.txt_ZoneY.ForeColor = System.Drawing.Color.Blue
        Me.txt_ZoneY.Location = New System.Drawing.Point(96, 118)
        Me.txt_ZoneY.Name = "txt_ZoneY"
        Me.txt_ZoneY.Size = New System.Drawing.Size(43, 20)
        Me.txt_ZoneY.TabIndex = 4
        Me.txt_ZoneY.Text = "0"
        Me.txt_ZoneY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_ZoneX
        '
        Me.txt_ZoneX.ForeColor = System.Drawing.Color.Blue
        Me.txt_ZoneX.Location = New System.Drawing.Point(47, 118)
        Me.txt_ZoneX.Name = "txt_ZoneX"
        Me.txt_ZoneX.Size = New System.Drawing.Size(43, 20)
        Me.txt_ZoneX.TabIndex = 3
        Me.txt_ZoneX.Text = "0"
        Me.txt_ZoneX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(160, 102)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(14, 13)
        Me.Label138.TabIndex = 91
        Me.Label138.Text = "Z"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(111, 102)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(14, 13)
        Me.Label139.TabIndex = 90
        Me.Label139.Text = "Y"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(63, 102)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(14, 13)
        Me.Label140.TabIndex = 89
        Me.Label140.Text = "X"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(7, 118)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(34, 13)
        Me.Label141.TabIndex = 88
        Me.Label141.Text = "Origin"
        '
        'tabStair
        '
        Me.tabStair.Controls.Add(Me.grp_StairVents)
        Me.tabStair.Controls.Add(Me.pan_ExitsIntoStairs)
        Me.tabStair.Controls.Add(Me.radUp)
        Me.tabStair.Controls.Add(Me.radDown)
        Me.tabStair.Controls.Add(Me.Label150)
        Me.tabStair.Controls.Add(Me.Label151)
        Me.tabStair.Controls.Add(Me.txt_FloorsServed)
        Me.tabStair.Controls.Add(Me.Label152)
        Me.tabStair.Controls.Add(Me.Label153)
        Me.tabStair.Controls.Add(Me.Label154)
        Me.tabStair.Controls.Add(Me.Label155)
        Me.tabStair.Controls.Add(Me.txt_StairWidth)
        Me.tabStair.Controls.Add(Me.txt_StairLength)
        Me.tabStair.Controls.Add(Me.cmdDelete2)
        Me.tabStair.Controls.Add(Me.cmdAdd2)
        Me.tabStair.Controls.Add(Me.lst_StairExits)
        Me.tabStair.Controls.Add(Me.Label156)
        Me.tabStair.Controls.Add(Me.Label157)
        Me.tabStair.Controls.Add(Me.Label158)
        Me.tabStair.Controls.Add(Me.Label159)
        Me.tabStair.Controls.Add(Me.Label160)
        Me.tabStair.Controls.Add(Me.txt_StairHeight)
        Me.tabStair.Controls.Add(Me.txtTreadWidth)
        Me.tabStair.Controls.Add(Me.PictureBox9)
        Me.tabStair.Controls.Add(Me.Label161)
        Me.tabStair.Controls.Add(Me.Label163)
        Me.tabStair.Controls.Add(Me.Label164)
        Me.tabStair.Controls.Add(Me.Label168)
        Me.tabStair.Controls.Add(Me.Label169)
        Me.tabStair.Controls.Add(Me.Label170)
        Me.tabStair.Controls.Add(Me.txt_StairDensity)
        Me.tabStair.Controls.Add(Me.txt_StairPopulation)
        Me.tabStair.Controls.Add(Me.txt_StairName)
        Me.tabStair.Controls.Add(Me.txt_StairZ)
        Me.tabStair.Controls.Add(Me.txt_StairY)
        Me.tabStair.Controls.Add(Me.txt_StairX)
        Me.tabStair.Controls.Add(Me.Label171)
        Me.tabStair.Controls.Add(Me.Label172)
        Me.tabStair.Controls.Add(Me.Label173)
        Me.tabStair.Controls.Add(Me.Label174)
        Me.tabStair.Location = New System.Drawing.Point(4, 22)
        Me.tabStair.Name = "tabStair"
        Me.tabStair.Size = New System.Drawing.Size(588, 606)
        Me.tabStair.TabIndex = 3
        Me.tabStair.Text = "Stair"
        Me.tabStair.UseVisualStyleBackColor = True
        '
        'grp_StairVents
        '
        Me.grp_StairVents.Controls.Add(Me.Label148)
        Me.grp_StairVents.Controls.Add(Me.lst_StairVentilation)
        Me.grp_StairVents.Controls.Add(Me.cmd_DeleteStairVent)
        Me.grp_StairVents.Controls.Add(Me.cmd_AddStairVent)
        Me.grp_StairVents.Location = New System.Drawing.Point(16, 461)
        Me.grp_StairVents.Name = "grp_StairVents"
        Me.grp_StairVents.Size = New System.Drawing.Size(200, 118)
        Me.grp_StairVents.TabIndex = 24
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(3, 13)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(56, 13)
        Me.Label148.TabIndex = 154
        Me.Label148.Text = "Ventilation"
        '
        'lst_StairVentilation
        '
        Me.lst_StairVentilation.FormattingEnabled = True
        Me.lst_StairVentilation.Location = New System.Drawing.Point(65, 13)
        Me.lst_StairVentilation.Name = "lst_StairVentilation"
        Me.lst_StairVentilation.Size = New System.Drawing.Size(118, 56)
        Me.lst_StairVentilation.TabIndex = 0
        '
        'cmd_DeleteStairVent
        '
        Me.cmd_DeleteStairVent.Location = New System.Drawing.Point(130, 75)
        Me.cmd_DeleteStairVent.Name = "cmd_DeleteStairVent"
        Me.cmd_DeleteStairVent.Size = New System.Drawing.Size(53, 24)
        Me.cmd_DeleteStairVent.TabIndex = 2
        Me.cmd_DeleteStairVent.Text = "Delete"
        Me.cmd_DeleteStairVent.UseVisualStyleBackColor = True
        '
        'cmd_AddStairVent
        '
        Me.cmd_AddStairVent.Location = New System.Drawing.Point(82, 75)
        Me.cmd_AddStairVent.Name = "cmd_AddStairVent"
        Me.cmd_AddStairVent.Size = New System.Drawing.Size(43, 24)
        Me.cmd_AddStairVent.TabIndex = 1
        Me.cmd_AddStairVent.Text = "Add"
        Me.cmd_AddStairVent.UseVisualStyleBackColor = True
        '
        'pan_ExitsIntoStairs
        '
        Me.pan_ExitsIntoStairs.Controls.Add(Me.Label149)
        Me.pan_ExitsIntoStairs.Controls.Add(Me.rad_StairTop)
        Me.pan_ExitsIntoStairs.Controls.Add(Me.rad_StairRight)
        Me.pan_ExitsIntoStairs.Controls.Add(Me.rad_StairBottom)
        Me.pan_ExitsIntoStairs.Controls.Add(Me.rad_StairLeft)
        Me.pan_ExitsIntoStairs.Location = New System.Drawing.Point(364, 469)
        Me.pan_ExitsIntoStairs.Name = "pan_ExitsIntoStairs"
        Me.pan_ExitsIntoStairs.Size = New System.Drawing.Size(200, 122)
        Me.pan_ExitsIntoStairs.TabIndex = 26
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(66, 47)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(64, 13)
        Me.Label149.TabIndex = 159
        Me.Label149.Text = "Enter from..."
        '
        'rad_StairTop
        '
        Me.rad_StairTop.AutoSize = True
        Me.rad_StairTop.Location = New System.Drawing.Point(75, 1)
        Me.rad_StairTop.Name = "rad_StairTop"
        Me.rad_StairTop.Size = New System.Drawing.Size(44, 17)
        Me.rad_StairTop.TabIndex = 1
        Me.rad_StairTop.Text = "Top"
        Me.rad_StairTop.UseVisualStyleBackColor = True
        '
        'rad_StairRight
        '
        Me.rad_StairRight.AutoSize = True
        Me.rad_StairRight.Location = New System.Drawing.Point(136, 45)
        Me.rad_StairRight.Name = "rad_StairRight"
        Me.rad_StairRight.Size = New System.Drawing.Size(50, 17)
        Me.rad_StairRight.TabIndex = 2
        Me.rad_StairRight.Text = "Right"
        Me.rad_StairRight.UseVisualStyleBackColor = True
        '
        'rad_StairBottom
        '
        Me.rad_StairBottom.AutoSize = True
        Me.rad_StairBottom.Location = New System.Drawing.Point(75, 93)
        Me.rad_StairBottom.Name = "rad_StairBottom"
        Me.rad_StairBottom.Size = New System.Drawing.Size(58, 17)
        Me.rad_StairBottom.TabIndex = 3
        Me.rad_StairBottom.Text = "Bottom"
        Me.rad_StairBottom.UseVisualStyleBackColor = True
        '
        'rad_StairLeft
        '
        Me.rad_StairLeft.AutoSize = True
        Me.rad_StairLeft.Checked = True
        Me.rad_StairLeft.Location = New System.Drawing.Point(17, 45)
        Me.rad_StairLeft.Name = "rad_StairLeft"
        Me.rad_StairLeft.Size = New System.Drawing.Size(43, 17)
        Me.rad_StairLeft.TabIndex = 0
        Me.rad_StairLeft.TabStop = True
        Me.rad_StairLeft.Text = "Left"
        Me.rad_StairLeft.UseVisualStyleBackColor = True
        '
        'radUp
        '
        Me.radUp.AutoSize = True
        Me.radUp.Location = New System.Drawing.Point(142, 175)
        Me.radUp.Name = "radUp"
        Me.radUp.Size = New System.Drawing.Size(39, 17)
        Me.radUp.TabIndex = 7
        Me.radUp.Text = "Up"
        Me.radUp.UseVisualStyleBackColor = True
        '
        'radDown
        '
        Me.radDown.AutoSize = True
        Me.radDown.Checked = True
        Me.radDown.Location = New System.Drawing.Point(83, 175)
        Me.radDown.Name = "radDown"
        Me.radDown.Size = New System.Drawing.Size(53, 17)
        Me.radDown.TabIndex = 6
        Me.radDown.TabStop = True
        Me.radDown.Text = "Down"
        Me.radDown.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(14, 175)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(49, 13)
        Me.Label150.TabIndex = 5
        Me.Label150.Text = "Direction"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(14, 143)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(87, 26)
        Me.Label151.TabIndex = 149
        Me.Label151.Text = "Number of floors " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "served"
        '
        'txt_FloorsServed
        '
        Me.txt_FloorsServed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_FloorsServed.Location = New System.Drawing.Point(103, 143)
        Me.txt_FloorsServed.Name = "txt_FloorsServed"
        Me.txt_FloorsServed.Size = New System.Drawing.Size(43, 20)
        Me.txt_FloorsServed.TabIndex = 4
        Me.txt_FloorsServed.Text = "1"
        Me.txt_FloorsServed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(14, 42)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(35, 13)
        Me.Label152.TabIndex = 147
        Me.Label152.Text = "Width"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(14, 16)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(40, 13)
        Me.Label153.TabIndex = 146
        Me.Label153.Text = "Length"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(149, 46)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(15, 13)
        Me.Label154.TabIndex = 145
        Me.Label154.Text = "m"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(149, 20)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(15, 13)
        Me.Label155.TabIndex = 144
        Me.Label155.Text = "m"
        '
        'txt_StairWidth
        '
        Me.txt_StairWidth.Location = New System.Drawing.Point(103, 39)
        Me.txt_StairWidth.Name = "txt_StairWidth"
        Me.txt_StairWidth.Size = New System.Drawing.Size(43, 20)
        Me.txt_StairWidth.TabIndex = 1
        Me.txt_StairWidth.Text = "0"
        Me.txt_StairWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StairLength
        '
        Me.txt_StairLength.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_StairLength.Location = New System.Drawing.Point(103, 13)
        Me.txt_StairLength.Name = "txt_StairLength"
        Me.txt_StairLength.Size = New System.Drawing.Size(43, 20)
        Me.txt_StairLength.TabIndex = 0
        Me.txt_StairLength.Text = "0"
        Me.txt_StairLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdDelete2
        '
        Me.cmdDelete2.Location = New System.Drawing.Point(163, 325)
        Me.cmdDelete2.Name = "cmdDelete2"
        Me.cmdDelete2.Size = New System.Drawing.Size(53, 24)
        Me.cmdDelete2.TabIndex = 13
        Me.cmdDelete2.Text = "Delete"
        Me.cmdDelete2.UseVisualStyleBackColor = True
        '
        'cmdAdd2
        '
        Me.cmdAdd2.Location = New System.Drawing.Point(114, 325)
        Me.cmdAdd2.Name = "cmdAdd2"
        Me.cmdAdd2.Size = New System.Drawing.Size(43, 24)
        Me.cmdAdd2.TabIndex = 12
        Me.cmdAdd2.Text = "Add"
        Me.cmdAdd2.UseVisualStyleBackColor = True
        '
        'lst_StairExits
        '
        Me.lst_StairExits.FormattingEnabled = True
        Me.lst_StairExits.Location = New System.Drawing.Point(54, 250)
        Me.lst_StairExits.Name = "lst_StairExits"
        Me.lst_StairExits.Size = New System.Drawing.Size(162, 69)
        Me.lst_StairExits.TabIndex = 11
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(14, 250)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(29, 13)
        Me.Label156.TabIndex = 138
        Me.Label156.Text = "Exits"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(14, 68)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(38, 13)
        Me.Label157.TabIndex = 137
        Me.Label157.Text = "Height"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(14, 104)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(63, 13)
        Me.Label158.TabIndex = 136
        Me.Label158.Text = "Tread width"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(149, 72)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(15, 13)
        Me.Label159.TabIndex = 135
        Me.Label159.Text = "m"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(149, 111)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(15, 13)
        Me.Label160.TabIndex = 134
        Me.Label160.Text = "m"
        '
        'txt_StairHeight
        '
        Me.txt_StairHeight.Location = New System.Drawing.Point(103, 65)
        Me.txt_StairHeight.Name = "txt_StairHeight"
        Me.txt_StairHeight.Size = New System.Drawing.Size(43, 20)
        Me.txt_StairHeight.TabIndex = 2
        Me.txt_StairHeight.Text = "0"
        Me.txt_StairHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTreadWidth
        '
        Me.txtTreadWidth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTreadWidth.Location = New System.Drawing.Point(103, 104)
        Me.txtTreadWidth.Name = "txtTreadWidth"
        Me.txtTreadWidth.Size = New System.Drawing.Size(43, 20)
        Me.txtTreadWidth.TabIndex = 3
        Me.txtTreadWidth.Text = "0"
        Me.txtTreadWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox9
        '
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(346, 13)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(234, 450)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 131
        Me.PictureBox9.TabStop = False
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(201, 224)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(15, 13)
        Me.Label161.TabIndex = 130
        Me.Label161.Text = "m"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(149, 398)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(32, 13)
        Me.Label163.TabIndex = 129
        Me.Label163.Text = "p/m2"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(149, 372)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(13, 13)
        Me.Label164.TabIndex = 128
        Me.Label164.Text = "p"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(14, 391)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(42, 13)
        Me.Label168.TabIndex = 127
        Me.Label168.Text = "Density"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(14, 365)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(57, 13)
        Me.Label169.TabIndex = 126
        Me.Label169.Text = "Population"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(14, 426)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(35, 13)
        Me.Label170.TabIndex = 125
        Me.Label170.Text = "Name"
        '
        'txt_StairDensity
        '
        Me.txt_StairDensity.Location = New System.Drawing.Point(103, 391)
        Me.txt_StairDensity.Name = "txt_StairDensity"
        Me.txt_StairDensity.Size = New System.Drawing.Size(43, 20)
        Me.txt_StairDensity.TabIndex = 15
        Me.txt_StairDensity.Text = "0"
        Me.txt_StairDensity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StairPopulation
        '
        Me.txt_StairPopulation.Location = New System.Drawing.Point(103, 365)
        Me.txt_StairPopulation.Name = "txt_StairPopulation"
        Me.txt_StairPopulation.Size = New System.Drawing.Size(43, 20)
        Me.txt_StairPopulation.TabIndex = 14
        Me.txt_StairPopulation.Text = "0"
        Me.txt_StairPopulation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StairName
        '
        Me.txt_StairName.Location = New System.Drawing.Point(103, 426)
        Me.txt_StairName.Name = "txt_StairName"
        Me.txt_StairName.Size = New System.Drawing.Size(92, 20)
        Me.txt_StairName.TabIndex = 16
        Me.txt_StairName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StairZ
        '
        Me.txt_StairZ.ForeColor = System.Drawing.Color.Blue
        Me.txt_StairZ.Location = New System.Drawing.Point(152, 217)
        Me.txt_StairZ.Name = "txt_StairZ"
        Me.txt_StairZ.Size = New System.Drawing.Size(43, 20)
        Me.txt_StairZ.TabIndex = 10
        Me.txt_StairZ.Text = "0"
        Me.txt_StairZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StairY
        '
        Me.txt_StairY.ForeColor = System.Drawing.Color.Blue
        Me.txt_StairY.Location = New System.Drawing.Point(103, 217)
        Me.txt_StairY.Name = "txt_StairY"
        Me.txt_StairY.Size = New System.Drawing.Size(43, 20)
        Me.txt_StairY.TabIndex = 9
        Me.txt_StairY.Text = "0"
        Me.txt_StairY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_StairX
        '
        Me.txt_StairX.ForeColor = System.Drawing.Color.Blue
        Me.txt_StairX.Location = New System.Drawing.Point(54, 217)
        Me.txt_StairX.Name = "txt_StairX"
        Me.txt_StairX.Size = New System.Drawing.Size(43, 20)
        Me.txt_StairX.TabIndex = 8
        Me.txt_StairX.Text = "0"
        Me.txt_StairX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(167, 201)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(14, 13)
        Me.Label171.TabIndex = 118
        Me.Label171.Text = "Z"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(118, 201)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(14, 13)
        Me.Label172.TabIndex = 117
        Me.Label172.Text = "Y"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(70, 201)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(14, 13)
        Me.Label173.TabIndex = 116
        Me.Label173.Text = "X"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(14, 217)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(34, 13)
        Me.Label174.TabIndex = 115
        Me.Label174.Text = "Origin"
        '
        'tabRamp
        '
        Me.tabRamp.Controls.Add(Me.Label175)
        Me.tabRamp.Controls.Add(Me.Label176)
        Me.tabRamp.Controls.Add(Me.Label177)
        Me.tabRamp.Controls.Add(Me.txt_RampSpeed)
        Me.tabRamp.Controls.Add(Me.Label178)
        Me.tabRamp.Controls.Add(Me.Label179)
        Me.tabRamp.Controls.Add(Me.txt_RampSpinVert)
        Me.tabRamp.Controls.Add(Me.Label180)
        Me.tabRamp.Controls.Add(Me.txt_RampName)
        Me.tabRamp.Controls.Add(Me.cmb_RampExitTo)
        Me.tabRamp.Controls.Add(Me.cmb_RampExit)
        Me.tabRamp.Controls.Add(Me.Label181)
        Me.tabRamp.Controls.Add(Me.Label182)
        Me.tabRamp.Controls.Add(Me.Label183)
        Me.tabRamp.Controls.Add(Me.txt_RampSpinHor)
        Me.tabRamp.Controls.Add(Me.Label184)
        Me.tabRamp.Controls.Add(Me.Label185)
        Me.tabRamp.Controls.Add(Me.Label186)
        Me.tabRamp.Controls.Add(Me.Label187)
        Me.tabRamp.Controls.Add(Me.txt_RampWidth)
        Me.tabRamp.Controls.Add(Me.txt_RampLength)
        Me.tabRamp.Controls.Add(Me.Label188)
        Me.tabRamp.Controls.Add(Me.Label189)
        Me.tabRamp.Controls.Add(Me.Label190)
        Me.tabRamp.Controls.Add(Me.Label191)
        Me.tabRamp.Controls.Add(Me.Label192)
        Me.tabRamp.Controls.Add(Me.txt_RampHeight)
        Me.tabRamp.Controls.Add(Me.txt_RampTreadWidth)
        Me.tabRamp.Controls.Add(Me.txt_RampZ)
        Me.tabRamp.Controls.Add(Me.txt_RampY)
        Me.tabRamp.Controls.Add(Me.txt_RampX)
        Me.tabRamp.Controls.Add(Me.Label193)
        Me.tabRamp.Controls.Add(Me.Label194)
        Me.tabRamp.Controls.Add(Me.Label195)
        Me.tabRamp.Controls.Add(Me.Label198)
        Me.tabRamp.Location = New System.Drawing.Point(4, 22)
        Me.tabRamp.Name = "tabRamp"
        Me.tabRamp.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRamp.Size = New System.Drawing.Size(588, 606)
        Me.tabRamp.TabIndex = 9
        Me.tabRamp.Text = "Ramp/ Escalator"
        Me.tabRamp.UseVisualStyleBackColor = True
        '
        'Label175
        '
        Me.Label175.Location = New System.Drawing.Point(34, 355)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(181, 36)
        Me.Label175.TabIndex = 196
        Me.Label175.Text = "The speed of the escalator is set at one rate.  It is not adjusted."
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(34, 394)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(64, 13)
        Me.Label176.TabIndex = 195
        Me.Label176.Text = "Fixed speed"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(169, 401)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(25, 13)
        Me.Label177.TabIndex = 194
        Me.Label177.Text = "m/s"
        '
        'txt_RampSpeed
        '
        Me.txt_RampSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_RampSpeed.Location = New System.Drawing.Point(123, 394)
        Me.txt_RampSpeed.Name = "txt_RampSpeed"
        Me.txt_RampSpeed.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampSpeed.TabIndex = 11
        Me.txt_RampSpeed.Text = "0"
        Me.txt_RampSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label178
        '
        Me.Label178.Location = New System.Drawing.Point(22, 246)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(82, 32)
        Me.Label178.TabIndex = 192
        Me.Label178.Text = "Spin Vertical (0 to 90)"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(169, 253)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(25, 13)
        Me.Label179.TabIndex = 191
        Me.Label179.Text = "deg"
        '
        'txt_RampSpinVert
        '
        Me.txt_RampSpinVert.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_RampSpinVert.Location = New System.Drawing.Point(123, 246)
        Me.txt_RampSpinVert.Name = "txt_RampSpinVert"
        Me.txt_RampSpinVert.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampSpinVert.TabIndex = 8
        Me.txt_RampSpinVert.Text = "0"
        Me.txt_RampSpinVert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(34, 435)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(35, 13)
        Me.Label180.TabIndex = 189
        Me.Label180.Text = "Name"
        '
        'txt_RampName
        '
        Me.txt_RampName.Location = New System.Drawing.Point(123, 435)
        Me.txt_RampName.Name = "txt_RampName"
        Me.txt_RampName.Size = New System.Drawing.Size(92, 20)
        Me.txt_RampName.TabIndex = 12
        Me.txt_RampName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmb_RampExitTo
        '
        Me.cmb_RampExitTo.FormattingEnabled = True
        Me.cmb_RampExitTo.Location = New System.Drawing.Point(123, 313)
        Me.cmb_RampExitTo.Name = "cmb_RampExitTo"
        Me.cmb_RampExitTo.Size = New System.Drawing.Size(92, 21)
        Me.cmb_RampExitTo.TabIndex = 10
        '
        'cmb_RampExit
        '
        Me.cmb_RampExit.FormattingEnabled = True
        Me.cmb_RampExit.Location = New System.Drawing.Point(123, 286)
        Me.cmb_RampExit.Name = "cmb_RampExit"
        Me.cmb_RampExit.Size = New System.Drawing.Size(92, 21)
        Me.cmb_RampExit.TabIndex = 9
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(34, 286)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(24, 13)
        Me.Label181.TabIndex = 184
        Me.Label181.Text = "Exit"
        '
        'Label182
        '
        Me.Label182.Location = New System.Drawing.Point(22, 211)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(82, 32)
        Me.Label182.TabIndex = 182
        Me.Label182.Text = "Spin Horizontal  (0 to 360)"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(169, 218)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(25, 13)
        Me.Label183.TabIndex = 181
        Me.Label183.Text = "deg"
        '
        'txt_RampSpinHor
        '
        Me.txt_RampSpinHor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_RampSpinHor.Location = New System.Drawing.Point(123, 211)
        Me.txt_RampSpinHor.Name = "txt_RampSpinHor"
        Me.txt_RampSpinHor.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampSpinHor.TabIndex = 7
        Me.txt_RampSpinHor.Text = "0"
        Me.txt_RampSpinHor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(34, 58)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(35, 13)
        Me.Label184.TabIndex = 179
        Me.Label184.Text = "Width"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(34, 32)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(40, 13)
        Me.Label185.TabIndex = 178
        Me.Label185.Text = "Length"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(169, 62)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(15, 13)
        Me.Label186.TabIndex = 177
        Me.Label186.Text = "m"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(169, 36)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(15, 13)
        Me.Label187.TabIndex = 176
        Me.Label187.Text = "m"
        '
        'txt_RampWidth
        '
        Me.txt_RampWidth.Location = New System.Drawing.Point(123, 55)
        Me.txt_RampWidth.Name = "txt_RampWidth"
        Me.txt_RampWidth.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampWidth.TabIndex = 1
        Me.txt_RampWidth.Text = "0"
        Me.txt_RampWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_RampLength
        '
        Me.txt_RampLength.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_RampLength.Location = New System.Drawing.Point(123, 29)
        Me.txt_RampLength.Name = "txt_RampLength"
        Me.txt_RampLength.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampLength.TabIndex = 0
        Me.txt_RampLength.Text = "0"
        Me.txt_RampLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(34, 310)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(36, 13)
        Me.Label188.TabIndex = 175
        Me.Label188.Text = "Exit to"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(34, 84)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(38, 13)
        Me.Label189.TabIndex = 174
        Me.Label189.Text = "Height"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(34, 120)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(63, 13)
        Me.Label190.TabIndex = 173
        Me.Label190.Text = "Tread width"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(169, 88)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(15, 13)
        Me.Label191.TabIndex = 172
        Me.Label191.Text = "m"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(169, 127)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(15, 13)
        Me.Label192.TabIndex = 171
        Me.Label192.Text = "m"
        '
        'txt_RampHeight
        '
        Me.txt_RampHeight.Location = New System.Drawing.Point(123, 81)
        Me.txt_RampHeight.Name = "txt_RampHeight"
        Me.txt_RampHeight.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampHeight.TabIndex = 2
        Me.txt_RampHeight.Text = "0"
        Me.txt_RampHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_RampTreadWidth
        '
        Me.txt_RampTreadWidth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_RampTreadWidth.Location = New System.Drawing.Point(123, 120)
        Me.txt_RampTreadWidth.Name = "txt_RampTreadWidth"
        Me.txt_RampTreadWidth.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampTreadWidth.TabIndex = 3
        Me.txt_RampTreadWidth.Text = "0"
        Me.txt_RampTreadWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_RampZ
        '
        Me.txt_RampZ.ForeColor = System.Drawing.Color.Blue
        Me.txt_RampZ.Location = New System.Drawing.Point(172, 176)
        Me.txt_RampZ.Name = "txt_RampZ"
        Me.txt_RampZ.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampZ.TabIndex = 6
        Me.txt_RampZ.Text = "0"
        Me.txt_RampZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_RampY
        '
        Me.txt_RampY.ForeColor = System.Drawing.Color.Blue
        Me.txt_RampY.Location = New System.Drawing.Point(123, 176)
        Me.txt_RampY.Name = "txt_RampY"
        Me.txt_RampY.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampY.TabIndex = 5
        Me.txt_RampY.Text = "0"
        Me.txt_RampY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_RampX
        '
        Me.txt_RampX.ForeColor = System.Drawing.Color.Blue
        Me.txt_RampX.Location = New System.Drawing.Point(74, 176)
        Me.txt_RampX.Name = "txt_RampX"
        Me.txt_RampX.Size = New System.Drawing.Size(43, 20)
        Me.txt_RampX.TabIndex = 4
        Me.txt_RampX.Text = "0"
        Me.txt_RampX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(187, 160)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(14, 13)
        Me.Label193.TabIndex = 168
        Me.Label193.Text = "Z"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(138, 160)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(14, 13)
        Me.Label194.TabIndex = 167
        Me.Label194.Text = "Y"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(90, 160)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(14, 13)
        Me.Label195.TabIndex = 166
        Me.Label195.Text = "X"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(34, 176)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(34, 13)
        Me.Label198.TabIndex = 165
        Me.Label198.Text = "Origin"
        '
        'tabLift
        '
        Me.tabLift.Controls.Add(Me.grp_LiftVents)
        Me.tabLift.Controls.Add(Me.pan_LiftExitFrom)
        Me.tabLift.Controls.Add(Me.Label201)
        Me.tabLift.Controls.Add(Me.Label202)
        Me.tabLift.Controls.Add(Me.txt_LiftTimeDoorsOpen)
        Me.tabLift.Controls.Add(Me.Label203)
        Me.tabLift.Controls.Add(Me.Label204)
        Me.tabLift.Controls.Add(Me.txt_LiftMaxWaitingTime)
        Me.tabLift.Controls.Add(Me.Label205)
        Me.tabLift.Controls.Add(Me.Label206)
        Me.tabLift.Controls.Add(Me.txt_LiftTimeToMaxSpeed)
        Me.tabLift.Controls.Add(Me.Label207)
        Me.tabLift.Controls.Add(Me.Label208)
        Me.tabLift.Controls.Add(Me.txt_LiftSpeed)
        Me.tabLift.Controls.Add(Me.Label209)
        Me.tabLift.Controls.Add(Me.Label210)
        Me.tabLift.Controls.Add(Me.Label211)
        Me.tabLift.Controls.Add(Me.Label212)
        Me.tabLift.Controls.Add(Me.txt_LiftWidth)
        Me.tabLift.Controls.Add(Me.txt_LiftLength)
        Me.tabLift.Controls.Add(Me.cmdDelete3)
        Me.tabLift.Controls.Add(Me.cmdAdd3)
        Me.tabLift.Controls.Add(Me.lst_LiftExits)
        Me.tabLift.Controls.Add(Me.Label213)
        Me.tabLift.Controls.Add(Me.Label214)
        Me.tabLift.Controls.Add(Me.Label215)
        Me.tabLift.Controls.Add(Me.txt_LiftHeight)
        Me.tabLift.Controls.Add(Me.Label216)
        Me.tabLift.Controls.Add(Me.Label217)
        Me.tabLift.Controls.Add(Me.txt_LiftName)
        Me.tabLift.Controls.Add(Me.txt_LiftZ)
        Me.tabLift.Controls.Add(Me.txt_LiftY)
        Me.tabLift.Controls.Add(Me.txt_LiftX)
        Me.tabLift.Controls.Add(Me.Label218)
        Me.tabLift.Controls.Add(Me.Label219)
        Me.tabLift.Controls.Add(Me.Label220)
        Me.tabLift.Controls.Add(Me.Label221)
        Me.tabLift.Location = New System.Drawing.Point(4, 22)
        Me.tabLift.Name = "tabLift"
        Me.tabLift.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLift.Size = New System.Drawing.Size(588, 606)
        Me.tabLift.TabIndex = 7
        Me.tabLift.Text = "Lift"
        Me.tabLift.UseVisualStyleBackColor = True
        '
        'grp_LiftVents
        '
        Me.grp_LiftVents.Controls.Add(Me.lst_LiftVentilation)
        Me.grp_LiftVents.Controls.Add(Me.Label199)
        Me.grp_LiftVents.Controls.Add(Me.cmd_AddLiftVent)
        Me.grp_LiftVents.Controls.Add(Me.cmd_DeleteLiftVent)
        Me.grp_LiftVents.Location = New System.Drawing.Point(17, 363)
        Me.grp_LiftVents.Name = "grp_LiftVents"
        Me.grp_LiftVents.Size = New System.Drawing.Size(244, 100)
        Me.grp_LiftVents.TabIndex = 13
        '
        'lst_LiftVentilation
        '
        Me.lst_LiftVentilation.FormattingEnabled = True
        Me.lst_LiftVentilation.Location = New System.Drawing.Point(37, 3)
        Me.lst_LiftVentilation.Name = "lst_LiftVentilation"
        Me.lst_LiftVentilation.Size = New System.Drawing.Size(176, 56)
        Me.lst_LiftVentilation.TabIndex = 0
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(-3, 3)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(34, 13)
        Me.Label199.TabIndex = 195
        Me.Label199.Text = "Vents"
        '
        'cmd_AddLiftVent
        '
        Me.cmd_AddLiftVent.Location = New System.Drawing.Point(111, 65)
        Me.cmd_AddLiftVent.Name = "cmd_AddLiftVent"
        Me.cmd_AddLiftVent.Size = New System.Drawing.Size(43, 24)
        Me.cmd_AddLiftVent.TabIndex = 1
        Me.cmd_AddLiftVent.Text = "Add"
        Me.cmd_AddLiftVent.UseVisualStyleBackColor = True
        '
        'cmd_DeleteLiftVent
        '
        Me.cmd_DeleteLiftVent.Location = New System.Drawing.Point(160, 65)
        Me.cmd_DeleteLiftVent.Name = "cmd_DeleteLiftVent"
        Me.cmd_DeleteLiftVent.Size = New System.Drawing.Size(53, 24)
        Me.cmd_DeleteLiftVent.TabIndex = 2
        Me.cmd_DeleteLiftVent.Text = "Delete"
        Me.cmd_DeleteLiftVent.UseVisualStyleBackColor = True
        '
        'pan_LiftExitFrom
        '
        Me.pan_LiftExitFrom.Controls.Add(Me.Label200)
        Me.pan_LiftExitFrom.Controls.Add(Me.rad_LiftTop)
        Me.pan_LiftExitFrom.Controls.Add(Me.rad_LiftRight)
        Me.pan_LiftExitFrom.Controls.Add(Me.rad_LiftBottom)
        Me.pan_LiftExitFrom.Controls.Add(Me.rad_LiftLeft)
        Me.pan_LiftExitFrom.Location = New System.Drawing.Point(314, 352)
        Me.pan_LiftExitFrom.Name = "pan_LiftExitFrom"
        Me.pan_LiftExitFrom.Size = New System.Drawing.Size(200, 122)
        Me.pan_LiftExitFrom.TabIndex = 17
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(66, 47)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(64, 13)
        Me.Label200.TabIndex = 159
        Me.Label200.Text = "Enter from..."
        '
        'rad_LiftTop
        '
        Me.rad_LiftTop.AutoSize = True
        Me.rad_LiftTop.Location = New System.Drawing.Point(75, 1)
        Me.rad_LiftTop.Name = "rad_LiftTop"
        Me.rad_LiftTop.Size = New System.Drawing.Size(44, 17)
        Me.rad_LiftTop.TabIndex = 0
        Me.rad_LiftTop.Text = "Top"
        Me.rad_LiftTop.UseVisualStyleBackColor = True
        '
        'rad_LiftRight
        '
        Me.rad_LiftRight.AutoSize = True
        Me.rad_LiftRight.Location = New System.Drawing.Point(136, 45)
        Me.rad_LiftRight.Name = "rad_LiftRight"
        Me.rad_LiftRight.Size = New System.Drawing.Size(50, 17)
        Me.rad_LiftRight.TabIndex = 1
        Me.rad_LiftRight.Text = "Right"
        Me.rad_LiftRight.UseVisualStyleBackColor = True
        '
        'rad_LiftBottom
        '
        Me.rad_LiftBottom.AutoSize = True
        Me.rad_LiftBottom.Location = New System.Drawing.Point(75, 93)
        Me.rad_LiftBottom.Name = "rad_LiftBottom"
        Me.rad_LiftBottom.Size = New System.Drawing.Size(58, 17)
        Me.rad_LiftBottom.TabIndex = 2
        Me.rad_LiftBottom.Text = "Bottom"
        Me.rad_LiftBottom.UseVisualStyleBackColor = True
        '
        'rad_LiftLeft
        '
        Me.rad_LiftLeft.AutoSize = True
        Me.rad_LiftLeft.Checked = True
        Me.rad_LiftLeft.Location = New System.Drawing.Point(17, 45)
        Me.rad_LiftLeft.Name = "rad_LiftLeft"
        Me.rad_LiftLeft.Size = New System.Drawing.Size(43, 17)
        Me.rad_LiftLeft.TabIndex = 3
        Me.rad_LiftLeft.TabStop = True
        Me.rad_LiftLeft.Text = "Left"
        Me.rad_LiftLeft.UseVisualStyleBackColor = True
        '
        'Label201
        '
        Me.Label201.Location = New System.Drawing.Point(242, 508)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(204, 58)
        Me.Label201.TabIndex = 18
        Me.Label201.Text = "Time lift doors remain open. (set this value to '0' to automcatically calculate h" & _
            "ow long the doors will be open.  This will fill the lifts to their approximate c" & _
            "apacity.)"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(434, 576)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(12, 13)
        Me.Label202.TabIndex = 207
        Me.Label202.Text = "s"
        '
        'txt_LiftTimeDoorsOpen
        '
        Me.txt_LiftTimeDoorsOpen.Location = New System.Drawing.Point(388, 569)
        Me.txt_LiftTimeDoorsOpen.Name = "txt_LiftTimeDoorsOpen"
        Me.txt_LiftTimeDoorsOpen.Size = New System.Drawing.Size(43, 20)
        Me.txt_LiftTimeDoorsOpen.TabIndex = 19
        Me.txt_LiftTimeDoorsOpen.Text = "0"
        Me.txt_LiftTimeDoorsOpen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label203
        '
        Me.Label203.Location = New System.Drawing.Point(28, 534)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(96, 58)
        Me.Label203.TabIndex = 205
        Me.Label203.Text = "Maximum waiting time for lift patrons before choosing a stair"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(181, 569)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(12, 13)
        Me.Label204.TabIndex = 204
        Me.Label204.Text = "s"
        '
        'txt_LiftMaxWaitingTime
        '
        Me.txt_LiftMaxWaitingTime.Location = New System.Drawing.Point(135, 562)
        Me.txt_LiftMaxWaitingTime.Name = "txt_LiftMaxWaitingTime"
        Me.txt_LiftMaxWaitingTime.Size = New System.Drawing.Size(43, 20)
        Me.txt_LiftMaxWaitingTime.TabIndex = 16
        Me.txt_LiftMaxWaitingTime.Text = "120"
        Me.txt_LiftMaxWaitingTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(28, 508)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(96, 13)
        Me.Label205.TabIndex = 201
        Me.Label205.Text = "Time to max speed"
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(181, 512)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(12, 13)
        Me.Label206.TabIndex = 200
        Me.Label206.Text = "s"
        '
        'txt_LiftTimeToMaxSpeed
        '
        Me.txt_LiftTimeToMaxSpeed.Location = New System.Drawing.Point(135, 505)
        Me.txt_LiftTimeToMaxSpeed.Name = "txt_LiftTimeToMaxSpeed"
        Me.txt_LiftTimeToMaxSpeed.Size = New System.Drawing.Size(43, 20)
        Me.txt_LiftTimeToMaxSpeed.TabIndex = 15
        Me.txt_LiftTimeToMaxSpeed.Text = "5"
        Me.txt_LiftTimeToMaxSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(28, 482)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(55, 13)
        Me.Label207.TabIndex = 198
        Me.Label207.Text = "Lift Speed"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(181, 486)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(25, 13)
        Me.Label208.TabIndex = 197
        Me.Label208.Text = "m/s"
        '
        'txt_LiftSpeed
        '
        Me.txt_LiftSpeed.Location = New System.Drawing.Point(135, 479)
        Me.txt_LiftSpeed.Name = "txt_LiftSpeed"
        Me.txt_LiftSpeed.Size = New System.Drawing.Size(43, 20)
        Me.txt_LiftSpeed.TabIndex = 14
        Me.txt_LiftSpeed.Text = "3"
        Me.txt_LiftSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(28, 49)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(35, 13)
        Me.Label209.TabIndex = 189
        Me.Label209.Text = "Width"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(28, 23)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(40, 13)
        Me.Label210.TabIndex = 188
        Me.Label210.Text = "Length"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(163, 53)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(15, 13)
        Me.Label211.TabIndex = 187
        Me.Label211.Text = "m"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(163, 27)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(15, 13)
        Me.Label212.TabIndex = 186
        Me.Label212.Text = "m"
    End Sub

End Class
