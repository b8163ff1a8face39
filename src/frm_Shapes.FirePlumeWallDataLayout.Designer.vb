Partial Class frm_Shapes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFirePlumeWallDataLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Shapes))
        Me.PictureBox2.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(197, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 75
        Me.Label16.Text = "m"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(148, 97)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(15, 13)
        Me.Label20.TabIndex = 74
        Me.Label20.Text = "m"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(148, 123)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 13)
        Me.Label21.TabIndex = 73
        Me.Label21.Text = "#"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(197, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(15, 13)
        Me.Label22.TabIndex = 72
        Me.Label22.Text = "m"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(145, 237)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 13)
        Me.Label23.TabIndex = 71
        Me.Label23.Text = "#"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(145, 211)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 13)
        Me.Label24.TabIndex = 70
        Me.Label24.Text = "#"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(145, 185)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 13)
        Me.Label25.TabIndex = 69
        Me.Label25.Text = "K"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(18, 230)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 13)
        Me.Label26.TabIndex = 68
        Me.Label26.Text = "Divider"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(18, 204)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 13)
        Me.Label27.TabIndex = 67
        Me.Label27.Text = "Emissivity"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(18, 178)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 13)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "Temperature"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(18, 152)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 13)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "Name"
        '
        'txtD1
        '
        Me.txtD1.Location = New System.Drawing.Point(99, 230)
        Me.txtD1.Name = "txtD1"
        Me.txtD1.Size = New System.Drawing.Size(43, 20)
        Me.txtD1.TabIndex = 61
        Me.txtD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE1
        '
        Me.txtE1.Location = New System.Drawing.Point(99, 204)
        Me.txtE1.Name = "txtE1"
        Me.txtE1.Size = New System.Drawing.Size(43, 20)
        Me.txtE1.TabIndex = 60
        Me.txtE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTemp1
        '
        Me.txtTemp1.ForeColor = System.Drawing.Color.Red
        Me.txtTemp1.Location = New System.Drawing.Point(99, 178)
        Me.txtTemp1.Name = "txtTemp1"
        Me.txtTemp1.Size = New System.Drawing.Size(43, 20)
        Me.txtTemp1.TabIndex = 59
        Me.txtTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtName1
        '
        Me.txtName1.Location = New System.Drawing.Point(99, 152)
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Size = New System.Drawing.Size(92, 20)
        Me.txtName1.TabIndex = 58
        Me.txtName1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumPanes
        '
        Me.txtNumPanes.Location = New System.Drawing.Point(99, 116)
        Me.txtNumPanes.Name = "txtNumPanes"
        Me.txtNumPanes.Size = New System.Drawing.Size(43, 20)
        Me.txtNumPanes.TabIndex = 56
        Me.txtNumPanes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDia
        '
        Me.txtDia.Location = New System.Drawing.Point(99, 90)
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Size = New System.Drawing.Size(43, 20)
        Me.txtDia.TabIndex = 53
        Me.txtDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZBase
        '
        Me.txtZBase.ForeColor = System.Drawing.Color.Blue
        Me.txtZBase.Location = New System.Drawing.Point(148, 64)
        Me.txtZBase.Name = "txtZBase"
        Me.txtZBase.Size = New System.Drawing.Size(43, 20)
        Me.txtZBase.TabIndex = 51
        Me.txtZBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtYBase
        '
        Me.txtYBase.ForeColor = System.Drawing.Color.Blue
        Me.txtYBase.Location = New System.Drawing.Point(99, 64)
        Me.txtYBase.Name = "txtYBase"
        Me.txtYBase.Size = New System.Drawing.Size(43, 20)
        Me.txtYBase.TabIndex = 50
        Me.txtYBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtXBase
        '
        Me.txtXBase.ForeColor = System.Drawing.Color.Blue
        Me.txtXBase.Location = New System.Drawing.Point(50, 64)
        Me.txtXBase.Name = "txtXBase"
        Me.txtXBase.Size = New System.Drawing.Size(43, 20)
        Me.txtXBase.TabIndex = 49
        Me.txtXBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZTop
        '
        Me.txtZTop.ForeColor = System.Drawing.Color.Blue
        Me.txtZTop.Location = New System.Drawing.Point(148, 38)
        Me.txtZTop.Name = "txtZTop"
        Me.txtZTop.Size = New System.Drawing.Size(43, 20)
        Me.txtZTop.TabIndex = 48
        Me.txtZTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtYTop
        '
        Me.txtYTop.ForeColor = System.Drawing.Color.Blue
        Me.txtYTop.Location = New System.Drawing.Point(99, 38)
        Me.txtYTop.Name = "txtYTop"
        Me.txtYTop.Size = New System.Drawing.Size(43, 20)
        Me.txtYTop.TabIndex = 47
        Me.txtYTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtXTop
        '
        Me.txtXTop.ForeColor = System.Drawing.Color.Blue
        Me.txtXTop.Location = New System.Drawing.Point(50, 38)
        Me.txtXTop.Name = "txtXTop"
        Me.txtXTop.Size = New System.Drawing.Size(43, 20)
        Me.txtXTop.TabIndex = 46
        Me.txtXTop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(163, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 13)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "Z"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(114, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 13)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "Y"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(66, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 13)
        Me.Label32.TabIndex = 43
        Me.Label32.Text = "X"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(18, 64)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(31, 13)
        Me.Label35.TabIndex = 40
        Me.Label35.Text = "Base"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(18, 38)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 13)
        Me.Label36.TabIndex = 39
        Me.Label36.Text = "Top"
        '
        'tabPlume
        '
        Me.tabPlume.Controls.Add(Me.Label109)
        Me.tabPlume.Controls.Add(Me.Label110)
        Me.tabPlume.Controls.Add(Me.txtL)
        Me.tabPlume.Controls.Add(Me.PictureBox6)
        Me.tabPlume.Controls.Add(Me.Label93)
        Me.tabPlume.Controls.Add(Me.Label96)
        Me.tabPlume.Controls.Add(Me.txtZBase2)
        Me.tabPlume.Controls.Add(Me.txtYBase2)
        Me.tabPlume.Controls.Add(Me.txtXBase2)
        Me.tabPlume.Controls.Add(Me.txtZTop2)
        Me.tabPlume.Controls.Add(Me.txtYTop2)
        Me.tabPlume.Controls.Add(Me.txtXTop2)
        Me.tabPlume.Controls.Add(Me.Label104)
        Me.tabPlume.Controls.Add(Me.Label105)
        Me.tabPlume.Controls.Add(Me.Label106)
        Me.tabPlume.Controls.Add(Me.Label91)
        Me.tabPlume.Controls.Add(Me.Label92)
        Me.tabPlume.Controls.Add(Me.Label94)
        Me.tabPlume.Controls.Add(Me.Label95)
        Me.tabPlume.Controls.Add(Me.Label97)
        Me.tabPlume.Controls.Add(Me.Label98)
        Me.tabPlume.Controls.Add(Me.Label99)
        Me.tabPlume.Controls.Add(Me.Label100)
        Me.tabPlume.Controls.Add(Me.Label101)
        Me.tabPlume.Controls.Add(Me.Label102)
        Me.tabPlume.Controls.Add(Me.Label103)
        Me.tabPlume.Controls.Add(Me.txtD2)
        Me.tabPlume.Controls.Add(Me.txtE2)
        Me.tabPlume.Controls.Add(Me.txtTemp2)
        Me.tabPlume.Controls.Add(Me.txtName2)
        Me.tabPlume.Controls.Add(Me.txtNumPanes2)
        Me.tabPlume.Controls.Add(Me.txtDia2)
        Me.tabPlume.Controls.Add(Me.Label107)
        Me.tabPlume.Controls.Add(Me.Label108)
        Me.tabPlume.Location = New System.Drawing.Point(4, 22)
        Me.tabPlume.Name = "tabPlume"
        Me.tabPlume.Size = New System.Drawing.Size(773, 686)
        Me.tabPlume.TabIndex = 2
        Me.tabPlume.Text = "Plume"
        Me.tabPlume.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(18, 142)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(58, 13)
        Me.Label109.TabIndex = 125
        Me.Label109.Text = "Distance,L"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(148, 149)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(15, 13)
        Me.Label110.TabIndex = 124
        Me.Label110.Text = "m"
        '
        'txtL
        '
        Me.txtL.Location = New System.Drawing.Point(99, 142)
        Me.txtL.Name = "txtL"
        Me.txtL.Size = New System.Drawing.Size(43, 20)
        Me.txtL.TabIndex = 8
        Me.txtL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(249, 16)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(118, 290)
        Me.PictureBox6.TabIndex = 122
        Me.PictureBox6.TabStop = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(197, 71)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(15, 13)
        Me.Label93.TabIndex = 121
        Me.Label93.Text = "m"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(197, 45)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(15, 13)
        Me.Label96.TabIndex = 120
        Me.Label96.Text = "m"
        '
        'txtZBase2
        '
        Me.txtZBase2.ForeColor = System.Drawing.Color.Blue
        Me.txtZBase2.Location = New System.Drawing.Point(148, 64)
        Me.txtZBase2.Name = "txtZBase2"
        Me.txtZBase2.Size = New System.Drawing.Size(43, 20)
        Me.txtZBase2.TabIndex = 5
        Me.txtZBase2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtYBase2
        '
        Me.txtYBase2.ForeColor = System.Drawing.Color.Blue
        Me.txtYBase2.Location = New System.Drawing.Point(99, 64)
        Me.txtYBase2.Name = "txtYBase2"
        Me.txtYBase2.Size = New System.Drawing.Size(43, 20)
        Me.txtYBase2.TabIndex = 4
        Me.txtYBase2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtXBase2
        '
        Me.txtXBase2.ForeColor = System.Drawing.Color.Blue
        Me.txtXBase2.Location = New System.Drawing.Point(50, 64)
        Me.txtXBase2.Name = "txtXBase2"
        Me.txtXBase2.Size = New System.Drawing.Size(43, 20)
        Me.txtXBase2.TabIndex = 3
        Me.txtXBase2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZTop2
        '
        Me.txtZTop2.ForeColor = System.Drawing.Color.Blue
        Me.txtZTop2.Location = New System.Drawing.Point(148, 38)
        Me.txtZTop2.Name = "txtZTop2"
        Me.txtZTop2.Size = New System.Drawing.Size(43, 20)
        Me.txtZTop2.TabIndex = 2
        Me.txtZTop2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtYTop2
        '
        Me.txtYTop2.ForeColor = System.Drawing.Color.Blue
        Me.txtYTop2.Location = New System.Drawing.Point(99, 38)
        Me.txtYTop2.Name = "txtYTop2"
        Me.txtYTop2.Size = New System.Drawing.Size(43, 20)
        Me.txtYTop2.TabIndex = 1
        Me.txtYTop2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtXTop2
        '
        Me.txtXTop2.ForeColor = System.Drawing.Color.Blue
        Me.txtXTop2.Location = New System.Drawing.Point(50, 38)
        Me.txtXTop2.Name = "txtXTop2"
        Me.txtXTop2.Size = New System.Drawing.Size(43, 20)
        Me.txtXTop2.TabIndex = 0
        Me.txtXTop2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(163, 22)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(14, 13)
        Me.Label104.TabIndex = 113
        Me.Label104.Text = "Z"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(114, 22)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(14, 13)
        Me.Label105.TabIndex = 112
        Me.Label105.Text = "Y"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(66, 22)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(14, 13)
        Me.Label106.TabIndex = 111
        Me.Label106.Text = "X"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(18, 116)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(78, 13)
        Me.Label91.TabIndex = 110
        Me.Label91.Text = "Num. of panels"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(18, 90)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(49, 13)
        Me.Label92.TabIndex = 109
        Me.Label92.Text = "Diameter"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(148, 97)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(15, 13)
        Me.Label94.TabIndex = 107
        Me.Label94.Text = "m"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(148, 123)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(14, 13)
        Me.Label95.TabIndex = 106
        Me.Label95.Text = "#"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(145, 264)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(14, 13)
        Me.Label97.TabIndex = 104
        Me.Label97.Text = "#"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(145, 238)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(14, 13)
        Me.Label98.TabIndex = 103
        Me.Label98.Text = "#"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(145, 212)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(14, 13)
        Me.Label99.TabIndex = 102
        Me.Label99.Text = "K"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(18, 257)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(40, 13)
        Me.Label100.TabIndex = 101
        Me.Label100.Text = "Divider"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(18, 231)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(52, 13)
        Me.Label101.TabIndex = 100
        Me.Label101.Text = "Emissivity"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(18, 205)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(67, 13)
        Me.Label102.TabIndex = 99
        Me.Label102.Text = "Temperature"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(18, 179)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(35, 13)
        Me.Label103.TabIndex = 98
        Me.Label103.Text = "Name"
        '
        'txtD2
        '
        Me.txtD2.Location = New System.Drawing.Point(99, 257)
        Me.txtD2.Name = "txtD2"
        Me.txtD2.Size = New System.Drawing.Size(43, 20)
        Me.txtD2.TabIndex = 12
        Me.txtD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE2
        '
        Me.txtE2.Location = New System.Drawing.Point(99, 231)
        Me.txtE2.Name = "txtE2"
        Me.txtE2.Size = New System.Drawing.Size(43, 20)
        Me.txtE2.TabIndex = 11
        Me.txtE2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTemp2
        '
        Me.txtTemp2.ForeColor = System.Drawing.Color.Red
        Me.txtTemp2.Location = New System.Drawing.Point(99, 205)
        Me.txtTemp2.Name = "txtTemp2"
        Me.txtTemp2.Size = New System.Drawing.Size(43, 20)
        Me.txtTemp2.TabIndex = 10
        Me.txtTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtName2
        '
        Me.txtName2.Location = New System.Drawing.Point(99, 179)
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Size = New System.Drawing.Size(92, 20)
        Me.txtName2.TabIndex = 9
        '
        'txtNumPanes2
        '
        Me.txtNumPanes2.Location = New System.Drawing.Point(99, 116)
        Me.txtNumPanes2.Name = "txtNumPanes2"
        Me.txtNumPanes2.Size = New System.Drawing.Size(43, 20)
        Me.txtNumPanes2.TabIndex = 7
        Me.txtNumPanes2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDia2
        '
        Me.txtDia2.Location = New System.Drawing.Point(99, 90)
        Me.txtDia2.Name = "txtDia2"
        Me.txtDia2.Size = New System.Drawing.Size(43, 20)
        Me.txtDia2.TabIndex = 6
        Me.txtDia2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(18, 64)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(31, 13)
        Me.Label107.TabIndex = 80
        Me.Label107.Text = "Base"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(18, 38)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(26, 13)
        Me.Label108.TabIndex = 79
        Me.Label108.Text = "Top"
        '
        'tabComplexWall
        '
        Me.tabComplexWall.Controls.Add(Me.rad_CW_Rec)
        Me.tabComplexWall.Controls.Add(Me.rad_CW_Emitter)
        Me.tabComplexWall.Controls.Add(Me.PanPicture)
        Me.tabComplexWall.Controls.Add(Me.chk_ReverseCW)
        Me.tabComplexWall.Controls.Add(Me.Label293)
        Me.tabComplexWall.Controls.Add(Me.Label294)
        Me.tabComplexWall.Controls.Add(Me.Label295)
        Me.tabComplexWall.Controls.Add(Me.Label296)
        Me.tabComplexWall.Controls.Add(Me.txtCW_Z2)
        Me.tabComplexWall.Controls.Add(Me.txtCW_Z1)
        Me.tabComplexWall.Controls.Add(Me.Label142)
        Me.tabComplexWall.Controls.Add(Me.Label288)
        Me.tabComplexWall.Controls.Add(Me.Label289)
        Me.tabComplexWall.Controls.Add(Me.Label290)
        Me.tabComplexWall.Controls.Add(Me.Label291)
        Me.tabComplexWall.Controls.Add(Me.Label292)
        Me.tabComplexWall.Controls.Add(Me.txtCW_D)
        Me.tabComplexWall.Controls.Add(Me.txtCW_E)
        Me.tabComplexWall.Controls.Add(Me.txtCW_Temp)
        Me.tabComplexWall.Controls.Add(Me.Label166)
        Me.tabComplexWall.Controls.Add(Me.Label167)
        Me.tabComplexWall.Controls.Add(Me.numOffsetY)
        Me.tabComplexWall.Controls.Add(Me.numOffsetX)
        Me.tabComplexWall.Controls.Add(Me.ZoomBar)
        Me.tabComplexWall.Controls.Add(Me.cmd_Reverse)
        Me.tabComplexWall.Controls.Add(Me.Label143)
        Me.tabComplexWall.Controls.Add(Me.Label144)
        Me.tabComplexWall.Controls.Add(Me.txtY)
        Me.tabComplexWall.Controls.Add(Me.txtX)
        Me.tabComplexWall.Controls.Add(Me.cmdSetScale)
        Me.tabComplexWall.Controls.Add(Me.Label145)
        Me.tabComplexWall.Controls.Add(Me.txtCW_Name)
        Me.tabComplexWall.Controls.Add(Me.cmdDelete)
        Me.tabComplexWall.Controls.Add(Me.cmd_add)
        Me.tabComplexWall.Controls.Add(Me.labScale)
        Me.tabComplexWall.Controls.Add(Me.Label146)
        Me.tabComplexWall.Controls.Add(Me.dataPoints)
        Me.tabComplexWall.Controls.Add(Me.cmb_FileLocation)
        Me.tabComplexWall.Controls.Add(Me.Label147)
        Me.tabComplexWall.Location = New System.Drawing.Point(4, 22)
        Me.tabComplexWall.Name = "tabComplexWall"
        Me.tabComplexWall.Padding = New System.Windows.Forms.Padding(3)
        Me.tabComplexWall.Size = New System.Drawing.Size(773, 686)
        Me.tabComplexWall.TabIndex = 8
        Me.tabComplexWall.Text = "Complex Wall"
        Me.tabComplexWall.UseVisualStyleBackColor = True
        '
        'rad_CW_Rec
        '
        Me.rad_CW_Rec.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rad_CW_Rec.AutoSize = True
        Me.rad_CW_Rec.Checked = True
        Me.rad_CW_Rec.Location = New System.Drawing.Point(170, 652)
        Me.rad_CW_Rec.Name = "rad_CW_Rec"
        Me.rad_CW_Rec.Size = New System.Drawing.Size(68, 17)
        Me.rad_CW_Rec.TabIndex = 118
        Me.rad_CW_Rec.TabStop = True
        Me.rad_CW_Rec.Text = "Receiver"
        Me.rad_CW_Rec.UseVisualStyleBackColor = True
        '
        'rad_CW_Emitter
        '
        Me.rad_CW_Emitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rad_CW_Emitter.AutoSize = True
        Me.rad_CW_Emitter.Location = New System.Drawing.Point(254, 652)
        Me.rad_CW_Emitter.Name = "rad_CW_Emitter"
        Me.rad_CW_Emitter.Size = New System.Drawing.Size(57, 17)
        Me.rad_CW_Emitter.TabIndex = 117
        Me.rad_CW_Emitter.Text = "Emitter"
        Me.rad_CW_Emitter.UseVisualStyleBackColor = True
        '
        'PanPicture
        '
        Me.PanPicture.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPicture.Location = New System.Drawing.Point(9, 10)
        Me.PanPicture.Name = "PanPicture"
        Me.PanPicture.Size = New System.Drawing.Size(758, 384)
        Me.PanPicture.TabIndex = 116
        '
        'chk_ReverseCW
        '
        Me.chk_ReverseCW.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_ReverseCW.AutoSize = True
        Me.chk_ReverseCW.Location = New System.Drawing.Point(92, 652)
        Me.chk_ReverseCW.Name = "chk_ReverseCW"
        Me.chk_ReverseCW.Size = New System.Drawing.Size(66, 17)
        Me.chk_ReverseCW.TabIndex = 115
        Me.chk_ReverseCW.Text = "Reverse"
        Me.chk_ReverseCW.UseVisualStyleBackColor = True
        '
        'Label293
        '
        Me.Label293.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(258, 630)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(15, 13)
        Me.Label293.TabIndex = 8
        Me.Label293.Text = "m"
        '
        'Label294
        '
        Me.Label294.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(169, 630)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(15, 13)
        Me.Label294.TabIndex = 5
        Me.Label294.Text = "m"
        '
        'Label295
        '
        Me.Label295.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(187, 630)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(20, 13)
        Me.Label295.TabIndex = 6
        Me.Label295.Text = "Z2"
        '
        'Label296
        '
        Me.Label296.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(94, 630)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(20, 13)
        Me.Label296.TabIndex = 3
        Me.Label296.Text = "Z1"
        '
        'txtCW_Z2
        '
        Me.txtCW_Z2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCW_Z2.Location = New System.Drawing.Point(209, 630)
        Me.txtCW_Z2.Name = "txtCW_Z2"
        Me.txtCW_Z2.Size = New System.Drawing.Size(43, 20)
        Me.txtCW_Z2.TabIndex = 7
        Me.txtCW_Z2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCW_Z1
        '
        Me.txtCW_Z1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCW_Z1.ForeColor = System.Drawing.Color.Red
        Me.txtCW_Z1.Location = New System.Drawing.Point(120, 630)
        Me.txtCW_Z1.Name = "txtCW_Z1"
        Me.txtCW_Z1.Size = New System.Drawing.Size(43, 20)
        Me.txtCW_Z1.TabIndex = 4
        Me.txtCW_Z1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label142
        '
        Me.Label142.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(715, 534)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(14, 13)
        Me.Label142.TabIndex = 114
        Me.Label142.Text = "#"
        '
        'Label288
        '
        Me.Label288.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(715, 508)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(14, 13)
        Me.Label288.TabIndex = 113
        Me.Label288.Text = "#"
        '
        'Label289
        '
        Me.Label289.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(715, 482)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(14, 13)
        Me.Label289.TabIndex = 112
        Me.Label289.Text = "K"
        '
        'Label290
        '
        Me.Label290.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(588, 527)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(40, 13)
        Me.Label290.TabIndex = 111
        Me.Label290.Text = "Divider"
        '
        'Label291
        '
        Me.Label291.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(588, 501)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(52, 13)
        Me.Label291.TabIndex = 110
        Me.Label291.Text = "Emissivity"
        '
        'Label292
        '
        Me.Label292.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(588, 475)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(67, 13)
        Me.Label292.TabIndex = 109
        Me.Label292.Text = "Temperature"
        '
        'txtCW_D
        '
        Me.txtCW_D.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCW_D.Location = New System.Drawing.Point(669, 527)
        Me.txtCW_D.Name = "txtCW_D"
        Me.txtCW_D.Size = New System.Drawing.Size(43, 20)
        Me.txtCW_D.TabIndex = 21
        Me.txtCW_D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCW_E
        '
        Me.txtCW_E.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCW_E.Location = New System.Drawing.Point(669, 501)
        Me.txtCW_E.Name = "txtCW_E"
        Me.txtCW_E.Size = New System.Drawing.Size(43, 20)
        Me.txtCW_E.TabIndex = 20
        Me.txtCW_E.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCW_Temp
        '
        Me.txtCW_Temp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCW_Temp.ForeColor = System.Drawing.Color.Red
        Me.txtCW_Temp.Location = New System.Drawing.Point(669, 475)
        Me.txtCW_Temp.Name = "txtCW_Temp"
        Me.txtCW_Temp.Size = New System.Drawing.Size(43, 20)
        Me.txtCW_Temp.TabIndex = 19
        Me.txtCW_Temp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label166
        '
        Me.Label166.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(430, 602)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(67, 13)
        Me.Label166.TabIndex = 15
        Me.Label166.Text = "Offset Y (pix)"
        '
        'Label167
        '
        Me.Label167.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(430, 574)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(67, 13)
        Me.Label167.TabIndex = 14
        Me.Label167.Text = "Offset X (pix)"
        '
        'numOffsetY
        '
        Me.numOffsetY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numOffsetY.Location = New System.Drawing.Point(500, 600)
        Me.numOffsetY.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numOffsetY.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numOffsetY.Name = "numOffsetY"
        Me.numOffsetY.Size = New System.Drawing.Size(70, 20)
        Me.numOffsetY.TabIndex = 17
        Me.numOffsetY.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'numOffsetX
        '
        Me.numOffsetX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numOffsetX.Location = New System.Drawing.Point(500, 572)
        Me.numOffsetX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numOffsetX.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.numOffsetX.Name = "numOffsetX"
        Me.numOffsetX.Size = New System.Drawing.Size(70, 20)
        Me.numOffsetX.TabIndex = 16
        Me.numOffsetX.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZoomBar
        '
        Me.ZoomBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomBar.Location = New System.Drawing.Point(6, 394)
        Me.ZoomBar.Maximum = 500
        Me.ZoomBar.Name = "ZoomBar"
        Me.ZoomBar.Size = New System.Drawing.Size(761, 45)
        Me.ZoomBar.TabIndex = 0
        Me.ZoomBar.Value = 100
        '
        'cmd_Reverse
        '
        Me.cmd_Reverse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_Reverse.Location = New System.Drawing.Point(342, 538)
        Me.cmd_Reverse.Name = "cmd_Reverse"
        Me.cmd_Reverse.Size = New System.Drawing.Size(240, 27)
        Me.cmd_Reverse.TabIndex = 11
        Me.cmd_Reverse.Text = "Reverse"
        Me.cmd_Reverse.UseVisualStyleBackColor = True
        '
        'Label143
        '
        Me.Label143.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(345, 600)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(12, 13)
        Me.Label143.TabIndex = 13
        Me.Label143.Text = "y"
        '
        'Label144
        '
        Me.Label144.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(345, 574)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(12, 13)
        Me.Label144.TabIndex = 4
        Me.Label144.Text = "x"
        '
        'txtY
        '
        Me.txtY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtY.Location = New System.Drawing.Point(363, 597)
        Me.txtY.Name = "txtY"
        Me.txtY.Size = New System.Drawing.Size(61, 20)
        Me.txtY.TabIndex = 17
        Me.txtY.Text = "0"
        Me.txtY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtX
        '
        Me.txtX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtX.Location = New System.Drawing.Point(363, 571)
        Me.txtX.Name = "txtX"
        Me.txtX.Size = New System.Drawing.Size(61, 20)
        Me.txtX.TabIndex = 12
        Me.txtX.Text = "0"
        Me.txtX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdSetScale
        '
        Me.cmdSetScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSetScale.Location = New System.Drawing.Point(342, 633)
        Me.cmdSetScale.Name = "cmdSetScale"
        Me.cmdSetScale.Size = New System.Drawing.Size(240, 27)
        Me.cmdSetScale.TabIndex = 18
        Me.cmdSetScale.Text = "Set scale"
        Me.cmdSetScale.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(588, 549)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(35, 13)
        Me.Label145.TabIndex = 11
        Me.Label145.Text = "Name"
        '
        'txtCW_Name
        '
        Me.txtCW_Name.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCW_Name.Location = New System.Drawing.Point(669, 549)
        Me.txtCW_Name.Name = "txtCW_Name"
        Me.txtCW_Name.Size = New System.Drawing.Size(60, 20)
        Me.txtCW_Name.TabIndex = 22
        Me.txtCW_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Location = New System.Drawing.Point(342, 505)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(240, 27)
        Me.cmdDelete.TabIndex = 10
        Me.cmdDelete.Text = "Delete coordinate"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmd_add
        '
        Me.cmd_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_add.Location = New System.Drawing.Point(342, 472)
        Me.cmd_add.Name = "cmd_add"
        Me.cmd_add.Size = New System.Drawing.Size(240, 27)
        Me.cmd_add.TabIndex = 9
        Me.cmd_add.Text = "Add coordinate"
        Me.cmd_add.UseVisualStyleBackColor = True
        '
        'labScale
        '
        Me.labScale.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.labScale.AutoSize = True
        Me.labScale.Location = New System.Drawing.Point(342, 664)
        Me.labScale.Name = "labScale"
        Me.labScale.Size = New System.Drawing.Size(34, 13)
        Me.labScale.TabIndex = 36
        Me.labScale.Text = "Scale"
        '
        'Label146
        '
        Me.Label146.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(23, 472)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(66, 13)
        Me.Label146.TabIndex = 3
        Me.Label146.Text = "Coordinates:"
        '
        'dataPoints
        '
        Me.dataPoints.AllowUserToDeleteRows = False
        Me.dataPoints.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dataPoints.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataPoints.Location = New System.Drawing.Point(92, 472)
        Me.dataPoints.Name = "dataPoints"
        Me.dataPoints.Size = New System.Drawing.Size(244, 152)
        Me.dataPoints.TabIndex = 2
        '
        'cmb_FileLocation
        '
        Me.cmb_FileLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_FileLocation.FormattingEnabled = True
        Me.cmb_FileLocation.Items.AddRange(New Object() {"(Browse)"})
        Me.cmb_FileLocation.Location = New System.Drawing.Point(92, 445)
        Me.cmb_FileLocation.Name = "cmb_FileLocation"
        Me.cmb_FileLocation.Size = New System.Drawing.Size(665, 21)
        Me.cmb_FileLocation.TabIndex = 1
        '
        'Label147
        '
        Me.Label147.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(6, 445)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(83, 13)
        Me.Label147.TabIndex = 1
        Me.Label147.Text = "Picture location:"
        '
        'tabData
        '
        Me.tabData.Controls.Add(Me.Label112)
        Me.tabData.Controls.Add(Me.Label113)
        Me.tabData.Controls.Add(Me.Label114)
        Me.tabData.Controls.Add(Me.Label115)
        Me.tabData.Controls.Add(Me.Label116)
        Me.tabData.Controls.Add(Me.Label117)
        Me.tabData.Controls.Add(Me.Label118)
        Me.tabData.Controls.Add(Me.chkReverse3)
        Me.tabData.Controls.Add(Me.txtD3)
        Me.tabData.Controls.Add(Me.txtE3)
        Me.tabData.Controls.Add(Me.txtTemp3)
        Me.tabData.Controls.Add(Me.txtName3)
        Me.tabData.Controls.Add(Me.PictureBox7)
        Me.tabData.Controls.Add(Me.Label111)
        Me.tabData.Location = New System.Drawing.Point(4, 22)
        Me.tabData.Name = "tabData"
        Me.tabData.Size = New System.Drawing.Size(773, 686)
        Me.tabData.TabIndex = 3
        Me.tabData.Text = "Data File"
        Me.tabData.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(142, 282)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(14, 13)
        Me.Label112.TabIndex = 137
        Me.Label112.Text = "#"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(142, 256)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(14, 13)
        Me.Label113.TabIndex = 136
        Me.Label113.Text = "#"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(142, 230)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(14, 13)
        Me.Label114.TabIndex = 135
        Me.Label114.Text = "K"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(15, 275)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(40, 13)
        Me.Label115.TabIndex = 134
        Me.Label115.Text = "Divider"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(15, 249)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(52, 13)
        Me.Label116.TabIndex = 133
        Me.Label116.Text = "Emissivity"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(15, 223)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(67, 13)
        Me.Label117.TabIndex = 132
        Me.Label117.Text = "Temperature"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(15, 197)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(35, 13)
        Me.Label118.TabIndex = 131
        Me.Label118.Text = "Name"
        '
        'chkReverse3
        '
        Me.chkReverse3.AutoSize = True
        Me.chkReverse3.Location = New System.Drawing.Point(96, 301)
        Me.chkReverse3.Name = "chkReverse3"
        Me.chkReverse3.Size = New System.Drawing.Size(66, 17)
        Me.chkReverse3.TabIndex = 128
        Me.chkReverse3.Text = "Reverse"
        Me.chkReverse3.UseVisualStyleBackColor = True
        '
        'txtD3
        '
        Me.txtD3.Location = New System.Drawing.Point(96, 275)
        Me.txtD3.Name = "txtD3"
        Me.txtD3.Size = New System.Drawing.Size(43, 20)
        Me.txtD3.TabIndex = 127
        Me.txtD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE3
        '
        Me.txtE3.Location = New System.Drawing.Point(96, 249)
        Me.txtE3.Name = "txtE3"
        Me.txtE3.Size = New System.Drawing.Size(43, 20)
        Me.txtE3.TabIndex = 126
        Me.txtE3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTemp3
        '
        Me.txtTemp3.ForeColor = System.Drawing.Color.Red
        Me.txtTemp3.Location = New System.Drawing.Point(96, 223)
        Me.txtTemp3.Name = "txtTemp3"
        Me.txtTemp3.Size = New System.Drawing.Size(43, 20)
        Me.txtTemp3.TabIndex = 125
        Me.txtTemp3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtName3
        '
        Me.txtName3.Location = New System.Drawing.Point(96, 197)
        Me.txtName3.Name = "txtName3"
        Me.txtName3.Size = New System.Drawing.Size(92, 20)
        Me.txtName3.TabIndex = 124
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(11, 71)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(359, 100)
        Me.PictureBox7.TabIndex = 123
        Me.PictureBox7.TabStop = False
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(8, 12)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(338, 52)
        Me.Label111.TabIndex = 1
        Me.Label111.Text = resources.GetString("Label111.Text")
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(99, 230)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(43, 20)
        Me.TextBox21.TabIndex = 61
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(99, 204)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(43, 20)
        Me.TextBox23.TabIndex = 60
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(99, 178)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(43, 20)
        Me.TextBox24.TabIndex = 59
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(99, 152)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(92, 20)
        Me.TextBox26.TabIndex = 58
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(99, 116)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(43, 20)
        Me.TextBox33.TabIndex = 56
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(99, 90)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(43, 20)
        Me.TextBox34.TabIndex = 53
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(148, 64)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(43, 20)
        Me.TextBox35.TabIndex = 51
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(99, 64)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(43, 20)
        Me.TextBox36.TabIndex = 50
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(50, 64)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(43, 20)
        Me.TextBox37.TabIndex = 49
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(148, 38)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(43, 20)
    End Sub
End Class
