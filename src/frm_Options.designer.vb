<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Options))
        Me.cmdRestore = New System.Windows.Forms.Button
        Me.CmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.TabOther = New System.Windows.Forms.TabPage
        Me.Pan_Limits = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_Min = New System.Windows.Forms.TextBox
        Me.txt_Max = New System.Windows.Forms.TextBox
        Me.Chk_ManuallySetFluxLimits = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.chk_HidePerimeterPoints = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chkMakeTransparent = New System.Windows.Forms.CheckBox
        Me.Rad_RedtoBlue = New System.Windows.Forms.RadioButton
        Me.Rad_RedtoGreen = New System.Windows.Forms.RadioButton
        Me.Rad_FullColorBar = New System.Windows.Forms.RadioButton
        Me.txtSeparator = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.rad_PlotPeakFlux = New System.Windows.Forms.RadioButton
        Me.rad_PlotAvFlux = New System.Windows.Forms.RadioButton
        Me.cmbExcelLocation = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmb_FileLocation = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.lab_Colour = New System.Windows.Forms.Label
        Me.cmd_Colour = New System.Windows.Forms.Button
        Me.chkShowTime = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabDefaultPanel = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rad_IncludeTransFalse = New System.Windows.Forms.RadioButton
        Me.rad_IncludeTransTrue = New System.Windows.Forms.RadioButton
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.rad_ChkShadowFalse = New System.Windows.Forms.RadioButton
        Me.rad_ChkShadowTrue = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RadReverseFalse = New System.Windows.Forms.RadioButton
        Me.radReverseTrue = New System.Windows.Forms.RadioButton
        Me.Rad_FaceFalse = New System.Windows.Forms.RadioButton
        Me.Rad_FaceTrue = New System.Windows.Forms.RadioButton
        Me.Label_FaceEmitter = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDivider = New System.Windows.Forms.TextBox
        Me.txtEmissivity = New System.Windows.Forms.TextBox
        Me.txtAmbient = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabOther.SuspendLayout()
        Me.Pan_Limits.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabDefaultPanel.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdRestore
        '
        Me.cmdRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRestore.Location = New System.Drawing.Point(27, 430)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(73, 24)
        Me.cmdRestore.TabIndex = 1
        Me.cmdRestore.Text = "Restore"
        Me.cmdRestore.UseVisualStyleBackColor = True
        '
        'CmdOK
        '
        Me.CmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdOK.Location = New System.Drawing.Point(268, 430)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(73, 24)
        Me.CmdOK.TabIndex = 2
        Me.CmdOK.Text = "OK"
        Me.CmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(347, 430)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 24)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'TabOther
        '
        Me.TabOther.Controls.Add(Me.Pan_Limits)
        Me.TabOther.Controls.Add(Me.Chk_ManuallySetFluxLimits)
        Me.TabOther.Controls.Add(Me.Label14)
        Me.TabOther.Controls.Add(Me.chk_HidePerimeterPoints)
        Me.TabOther.Controls.Add(Me.Panel4)
        Me.TabOther.Controls.Add(Me.txtSeparator)
        Me.TabOther.Controls.Add(Me.Label9)
        Me.TabOther.Controls.Add(Me.rad_PlotPeakFlux)
        Me.TabOther.Controls.Add(Me.rad_PlotAvFlux)
        Me.TabOther.Controls.Add(Me.cmbExcelLocation)
        Me.TabOther.Controls.Add(Me.Label17)
        Me.TabOther.Controls.Add(Me.cmb_FileLocation)
        Me.TabOther.Controls.Add(Me.Label16)
        Me.TabOther.Controls.Add(Me.lab_Colour)
        Me.TabOther.Controls.Add(Me.cmd_Colour)
        Me.TabOther.Controls.Add(Me.chkShowTime)
        Me.TabOther.Controls.Add(Me.Label8)
        Me.TabOther.Location = New System.Drawing.Point(4, 22)
        Me.TabOther.Name = "TabOther"
        Me.TabOther.Size = New System.Drawing.Size(402, 386)
        Me.TabOther.TabIndex = 2
        Me.TabOther.Text = "Other"
        Me.TabOther.UseVisualStyleBackColor = True
        '
        'Pan_Limits
        '
        Me.Pan_Limits.Controls.Add(Me.chkMakeTransparent)
        Me.Pan_Limits.Controls.Add(Me.Label21)
        Me.Pan_Limits.Controls.Add(Me.Label15)
        Me.Pan_Limits.Controls.Add(Me.txt_Min)
        Me.Pan_Limits.Controls.Add(Me.txt_Max)
        Me.Pan_Limits.Enabled = False
        Me.Pan_Limits.Location = New System.Drawing.Point(12, 152)
        Me.Pan_Limits.Name = "Pan_Limits"
        Me.Pan_Limits.Size = New System.Drawing.Size(368, 53)
        Me.Pan_Limits.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(18, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 18)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Q min (kW/m2)"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(18, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 18)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Q max (kW/m2)"
        '
        'txt_Min
        '
        Me.txt_Min.Location = New System.Drawing.Point(121, 2)
        Me.txt_Min.Name = "txt_Min"
        Me.txt_Min.Size = New System.Drawing.Size(70, 20)
        Me.txt_Min.TabIndex = 2
        Me.txt_Min.Text = "0"
        Me.txt_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Max
        '
        Me.txt_Max.Location = New System.Drawing.Point(121, 28)
        Me.txt_Max.Name = "txt_Max"
        Me.txt_Max.Size = New System.Drawing.Size(70, 20)
        Me.txt_Max.TabIndex = 3
        Me.txt_Max.Text = "100"
        Me.txt_Max.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chk_ManuallySetFluxLimits
        '
        Me.Chk_ManuallySetFluxLimits.Location = New System.Drawing.Point(9, 123)
        Me.Chk_ManuallySetFluxLimits.Name = "Chk_ManuallySetFluxLimits"
        Me.Chk_ManuallySetFluxLimits.Size = New System.Drawing.Size(192, 31)
        Me.Chk_ManuallySetFluxLimits.TabIndex = 7
        Me.Chk_ManuallySetFluxLimits.Text = "Manually set the graphical limits for the radiation flux."
        Me.Chk_ManuallySetFluxLimits.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(189, 95)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(193, 29)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "MELNENIX will divide the graphical result into bands. "
        '
        'chk_HidePerimeterPoints
        '
        Me.chk_HidePerimeterPoints.AutoSize = True
        Me.chk_HidePerimeterPoints.Checked = True
        Me.chk_HidePerimeterPoints.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_HidePerimeterPoints.Location = New System.Drawing.Point(21, 273)
        Me.chk_HidePerimeterPoints.Name = "chk_HidePerimeterPoints"
        Me.chk_HidePerimeterPoints.Size = New System.Drawing.Size(127, 17)
        Me.chk_HidePerimeterPoints.TabIndex = 10
        Me.chk_HidePerimeterPoints.Text = "Hide Perimeter Points"
        Me.chk_HidePerimeterPoints.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Rad_RedtoBlue)
        Me.Panel4.Controls.Add(Me.Rad_RedtoGreen)
        Me.Panel4.Controls.Add(Me.Rad_FullColorBar)
        Me.Panel4.Location = New System.Drawing.Point(12, 211)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(368, 56)
        Me.Panel4.TabIndex = 46
        '
        'chkMakeTransparent
        '
        Me.chkMakeTransparent.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkMakeTransparent.Location = New System.Drawing.Point(199, 3)
        Me.chkMakeTransparent.Name = "chkMakeTransparent"
        Me.chkMakeTransparent.Size = New System.Drawing.Size(166, 33)
        Me.chkMakeTransparent.TabIndex = 3
        Me.chkMakeTransparent.Text = "Make lowest colour band transparent. "
        Me.chkMakeTransparent.UseVisualStyleBackColor = True
        '
        'Rad_RedtoBlue
        '
        Me.Rad_RedtoBlue.AutoSize = True
        Me.Rad_RedtoBlue.Checked = True
        Me.Rad_RedtoBlue.Location = New System.Drawing.Point(197, 3)
        Me.Rad_RedtoBlue.Name = "Rad_RedtoBlue"
        Me.Rad_RedtoBlue.Size = New System.Drawing.Size(81, 17)
        Me.Rad_RedtoBlue.TabIndex = 2
        Me.Rad_RedtoBlue.TabStop = True
        Me.Rad_RedtoBlue.Text = "Red to Blue"
        Me.Rad_RedtoBlue.UseVisualStyleBackColor = True
        '
        'Rad_RedtoGreen
        '
        Me.Rad_RedtoGreen.AutoSize = True
        Me.Rad_RedtoGreen.Location = New System.Drawing.Point(102, 3)
        Me.Rad_RedtoGreen.Name = "Rad_RedtoGreen"
        Me.Rad_RedtoGreen.Size = New System.Drawing.Size(89, 17)
        Me.Rad_RedtoGreen.TabIndex = 1
        Me.Rad_RedtoGreen.Text = "Red to Green"
        Me.Rad_RedtoGreen.UseVisualStyleBackColor = True
        '
        'Rad_FullColorBar
        '
        Me.Rad_FullColorBar.AutoSize = True
        Me.Rad_FullColorBar.Location = New System.Drawing.Point(3, 3)
        Me.Rad_FullColorBar.Name = "Rad_FullColorBar"
        Me.Rad_FullColorBar.Size = New System.Drawing.Size(93, 17)
        Me.Rad_FullColorBar.TabIndex = 0
        Me.Rad_FullColorBar.Text = "Full Colour Bar"
        Me.Rad_FullColorBar.UseVisualStyleBackColor = True
        '
        'txtSeparator
        '
        Me.txtSeparator.Location = New System.Drawing.Point(113, 95)
        Me.txtSeparator.Name = "txtSeparator"
        Me.txtSeparator.Size = New System.Drawing.Size(70, 20)
        Me.txtSeparator.TabIndex = 5
        Me.txtSeparator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Number of intervals"
        '
        'rad_PlotPeakFlux
        '
        Me.rad_PlotPeakFlux.AutoSize = True
        Me.rad_PlotPeakFlux.Checked = True
        Me.rad_PlotPeakFlux.Location = New System.Drawing.Point(9, 72)
        Me.rad_PlotPeakFlux.Name = "rad_PlotPeakFlux"
        Me.rad_PlotPeakFlux.Size = New System.Drawing.Size(93, 17)
        Me.rad_PlotPeakFlux.TabIndex = 2
        Me.rad_PlotPeakFlux.TabStop = True
        Me.rad_PlotPeakFlux.Text = "Plot Peak Flux"
        Me.rad_PlotPeakFlux.UseVisualStyleBackColor = True
        '
        'rad_PlotAvFlux
        '
        Me.rad_PlotAvFlux.AutoSize = True
        Me.rad_PlotAvFlux.Location = New System.Drawing.Point(108, 72)
        Me.rad_PlotAvFlux.Name = "rad_PlotAvFlux"
        Me.rad_PlotAvFlux.Size = New System.Drawing.Size(108, 17)
        Me.rad_PlotAvFlux.TabIndex = 3
        Me.rad_PlotAvFlux.Text = "Plot Average Flux"
        Me.rad_PlotAvFlux.UseVisualStyleBackColor = True
        '
        'cmbExcelLocation
        '
        Me.cmbExcelLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExcelLocation.FormattingEnabled = True
        Me.cmbExcelLocation.Items.AddRange(New Object() {"(Browse)"})
        Me.cmbExcelLocation.Location = New System.Drawing.Point(12, 355)
        Me.cmbExcelLocation.Name = "cmbExcelLocation"
        Me.cmbExcelLocation.Size = New System.Drawing.Size(368, 21)
        Me.cmbExcelLocation.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 339)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(139, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Default Excel input location:"
        '
        'cmb_FileLocation
        '
        Me.cmb_FileLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_FileLocation.FormattingEnabled = True
        Me.cmb_FileLocation.Items.AddRange(New Object() {"(Browse)"})
        Me.cmb_FileLocation.Location = New System.Drawing.Point(12, 315)
        Me.cmb_FileLocation.Name = "cmb_FileLocation"
        Me.cmb_FileLocation.Size = New System.Drawing.Size(368, 21)
        Me.cmb_FileLocation.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 297)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(109, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "User manual location:"
        '
        'lab_Colour
        '
        Me.lab_Colour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_Colour.Location = New System.Drawing.Point(287, 273)
        Me.lab_Colour.Name = "lab_Colour"
        Me.lab_Colour.Size = New System.Drawing.Size(93, 28)
        Me.lab_Colour.TabIndex = 12
        '
        'cmd_Colour
        '
        Me.cmd_Colour.Location = New System.Drawing.Point(174, 273)
        Me.cmd_Colour.Name = "cmd_Colour"
        Me.cmd_Colour.Size = New System.Drawing.Size(107, 28)
        Me.cmd_Colour.TabIndex = 11
        Me.cmd_Colour.Text = "Back Colour"
        Me.cmd_Colour.UseVisualStyleBackColor = True
        '
        'chkShowTime
        '
        Me.chkShowTime.AutoSize = True
        Me.chkShowTime.Checked = True
        Me.chkShowTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowTime.Location = New System.Drawing.Point(9, 10)
        Me.chkShowTime.Name = "chkShowTime"
        Me.chkShowTime.Size = New System.Drawing.Size(240, 17)
        Me.chkShowTime.TabIndex = 0
        Me.chkShowTime.Text = "Show the time (sec) to calculate each output."
        Me.chkShowTime.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(393, 48)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'TabDefaultPanel
        '
        Me.TabDefaultPanel.Controls.Add(Me.Panel3)
        Me.TabDefaultPanel.Controls.Add(Me.Label20)
        Me.TabDefaultPanel.Controls.Add(Me.Panel2)
        Me.TabDefaultPanel.Controls.Add(Me.Label19)
        Me.TabDefaultPanel.Controls.Add(Me.Panel1)
        Me.TabDefaultPanel.Controls.Add(Me.Rad_FaceFalse)
        Me.TabDefaultPanel.Controls.Add(Me.Rad_FaceTrue)
        Me.TabDefaultPanel.Controls.Add(Me.Label_FaceEmitter)
        Me.TabDefaultPanel.Controls.Add(Me.Label18)
        Me.TabDefaultPanel.Controls.Add(Me.Label13)
        Me.TabDefaultPanel.Controls.Add(Me.Label12)
        Me.TabDefaultPanel.Controls.Add(Me.Label11)
        Me.TabDefaultPanel.Controls.Add(Me.Label10)
        Me.TabDefaultPanel.Controls.Add(Me.Label6)
        Me.TabDefaultPanel.Controls.Add(Me.Label5)
        Me.TabDefaultPanel.Controls.Add(Me.txtDivider)
        Me.TabDefaultPanel.Controls.Add(Me.txtEmissivity)
        Me.TabDefaultPanel.Controls.Add(Me.txtAmbient)
        Me.TabDefaultPanel.Controls.Add(Me.Label4)
        Me.TabDefaultPanel.Controls.Add(Me.Label3)
        Me.TabDefaultPanel.Controls.Add(Me.Label2)
        Me.TabDefaultPanel.Controls.Add(Me.Label1)
        Me.TabDefaultPanel.Location = New System.Drawing.Point(4, 22)
        Me.TabDefaultPanel.Name = "TabDefaultPanel"
        Me.TabDefaultPanel.Padding = New System.Windows.Forms.Padding(3)
        Me.TabDefaultPanel.Size = New System.Drawing.Size(402, 386)
        Me.TabDefaultPanel.TabIndex = 0
        Me.TabDefaultPanel.Text = "Default Panel"
        Me.TabDefaultPanel.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rad_IncludeTransFalse)
        Me.Panel3.Controls.Add(Me.rad_IncludeTransTrue)
        Me.Panel3.Location = New System.Drawing.Point(153, 171)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(143, 30)
        Me.Panel3.TabIndex = 48
        '
        'rad_IncludeTransFalse
        '
        Me.rad_IncludeTransFalse.AutoSize = True
        Me.rad_IncludeTransFalse.Location = New System.Drawing.Point(74, 3)
        Me.rad_IncludeTransFalse.Name = "rad_IncludeTransFalse"
        Me.rad_IncludeTransFalse.Size = New System.Drawing.Size(50, 17)
        Me.rad_IncludeTransFalse.TabIndex = 10
        Me.rad_IncludeTransFalse.Text = "False"
        Me.rad_IncludeTransFalse.UseVisualStyleBackColor = True
        '
        'rad_IncludeTransTrue
        '
        Me.rad_IncludeTransTrue.AutoSize = True
        Me.rad_IncludeTransTrue.Checked = True
        Me.rad_IncludeTransTrue.Location = New System.Drawing.Point(11, 3)
        Me.rad_IncludeTransTrue.Name = "rad_IncludeTransTrue"
        Me.rad_IncludeTransTrue.Size = New System.Drawing.Size(47, 17)
        Me.rad_IncludeTransTrue.TabIndex = 9
        Me.rad_IncludeTransTrue.TabStop = True
        Me.rad_IncludeTransTrue.Text = "True"
        Me.rad_IncludeTransTrue.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(33, 171)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Include Transmissivity"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rad_ChkShadowFalse)
        Me.Panel2.Controls.Add(Me.rad_ChkShadowTrue)
        Me.Panel2.Location = New System.Drawing.Point(153, 135)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(143, 30)
        Me.Panel2.TabIndex = 46
        '
        'rad_ChkShadowFalse
        '
        Me.rad_ChkShadowFalse.AutoSize = True
        Me.rad_ChkShadowFalse.Location = New System.Drawing.Point(74, 3)
        Me.rad_ChkShadowFalse.Name = "rad_ChkShadowFalse"
        Me.rad_ChkShadowFalse.Size = New System.Drawing.Size(50, 17)
        Me.rad_ChkShadowFalse.TabIndex = 10
        Me.rad_ChkShadowFalse.Text = "False"
        Me.rad_ChkShadowFalse.UseVisualStyleBackColor = True
        '
        'rad_ChkShadowTrue
        '
        Me.rad_ChkShadowTrue.AutoSize = True
        Me.rad_ChkShadowTrue.Checked = True
        Me.rad_ChkShadowTrue.Location = New System.Drawing.Point(11, 3)
        Me.rad_ChkShadowTrue.Name = "rad_ChkShadowTrue"
        Me.rad_ChkShadowTrue.Size = New System.Drawing.Size(47, 17)
        Me.rad_ChkShadowTrue.TabIndex = 9
        Me.rad_ChkShadowTrue.TabStop = True
        Me.rad_ChkShadowTrue.Text = "True"
        Me.rad_ChkShadowTrue.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(33, 135)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(107, 13)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "Check for shadowing"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadReverseFalse)
        Me.Panel1.Controls.Add(Me.radReverseTrue)
        Me.Panel1.Location = New System.Drawing.Point(153, 99)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(143, 30)
        Me.Panel1.TabIndex = 44
        '
        'RadReverseFalse
        '
        Me.RadReverseFalse.AutoSize = True
        Me.RadReverseFalse.Checked = True
        Me.RadReverseFalse.Location = New System.Drawing.Point(74, 3)
        Me.RadReverseFalse.Name = "RadReverseFalse"
        Me.RadReverseFalse.Size = New System.Drawing.Size(50, 17)
        Me.RadReverseFalse.TabIndex = 10
        Me.RadReverseFalse.TabStop = True
        Me.RadReverseFalse.Text = "False"
        Me.RadReverseFalse.UseVisualStyleBackColor = True
        '
        'radReverseTrue
        '
        Me.radReverseTrue.AutoSize = True
        Me.radReverseTrue.Location = New System.Drawing.Point(11, 3)
        Me.radReverseTrue.Name = "radReverseTrue"
        Me.radReverseTrue.Size = New System.Drawing.Size(47, 17)
        Me.radReverseTrue.TabIndex = 9
        Me.radReverseTrue.Text = "True"
        Me.radReverseTrue.UseVisualStyleBackColor = True
        '
        'Rad_FaceFalse
        '
        Me.Rad_FaceFalse.AutoSize = True
        Me.Rad_FaceFalse.Checked = True
        Me.Rad_FaceFalse.Location = New System.Drawing.Point(228, 212)
        Me.Rad_FaceFalse.Name = "Rad_FaceFalse"
        Me.Rad_FaceFalse.Size = New System.Drawing.Size(50, 17)
        Me.Rad_FaceFalse.TabIndex = 43
        Me.Rad_FaceFalse.TabStop = True
        Me.Rad_FaceFalse.Text = "False"
        Me.Rad_FaceFalse.UseVisualStyleBackColor = True
        '
        'Rad_FaceTrue
        '
        Me.Rad_FaceTrue.AutoSize = True
        Me.Rad_FaceTrue.Location = New System.Drawing.Point(165, 212)
        Me.Rad_FaceTrue.Name = "Rad_FaceTrue"
        Me.Rad_FaceTrue.Size = New System.Drawing.Size(47, 17)
        Me.Rad_FaceTrue.TabIndex = 42
        Me.Rad_FaceTrue.Text = "True"
        Me.Rad_FaceTrue.UseVisualStyleBackColor = True
        '
        'Label_FaceEmitter
        '
        Me.Label_FaceEmitter.Location = New System.Drawing.Point(33, 239)
        Me.Label_FaceEmitter.Name = "Label_FaceEmitter"
        Me.Label_FaceEmitter.Size = New System.Drawing.Size(333, 63)
        Me.Label_FaceEmitter.TabIndex = 41
        Me.Label_FaceEmitter.Text = resources.GetString("Label_FaceEmitter.Text")
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(33, 194)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(124, 44)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Make Receiver Face All Emitter’s Sub Panels Simultaneously"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(33, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Reverse"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(33, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Dividers"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(33, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Emissivity"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Ambient Temperature (K)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(248, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(185, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 7
        '
        'txtDivider
        '
        Me.txtDivider.Location = New System.Drawing.Point(165, 80)
        Me.txtDivider.Name = "txtDivider"
        Me.txtDivider.Size = New System.Drawing.Size(90, 20)
        Me.txtDivider.TabIndex = 6
        '
        'txtEmissivity
        '
        Me.txtEmissivity.Location = New System.Drawing.Point(165, 54)
        Me.txtEmissivity.Name = "txtEmissivity"
        Me.txtEmissivity.Size = New System.Drawing.Size(90, 20)
        Me.txtEmissivity.TabIndex = 5
        '
        'txtAmbient
        '
        Me.txtAmbient.Location = New System.Drawing.Point(165, 28)
        Me.txtAmbient.Name = "txtAmbient"
        Me.txtAmbient.Size = New System.Drawing.Size(90, 20)
        Me.txtAmbient.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabDefaultPanel)
        Me.TabControl1.Controls.Add(Me.TabOther)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(410, 412)
        Me.TabControl1.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(2, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(340, 33)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Note: Yellow is always used where the radiation flux is higher than the limits set" & _
            " above, i.e. normally for the emitter panels."
        '
        'frm_Options
        '
        Me.AcceptButton = Me.CmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(428, 466)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.cmdRestore)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_Options"
        Me.Text = "Options"
        Me.TabOther.ResumeLayout(False)
        Me.TabOther.PerformLayout()
        Me.Pan_Limits.ResumeLayout(False)
        Me.Pan_Limits.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabDefaultPanel.ResumeLayout(False)
        Me.TabDefaultPanel.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdRestore As System.Windows.Forms.Button
    Friend WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents TabOther As System.Windows.Forms.TabPage
    Friend WithEvents txtSeparator As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rad_PlotPeakFlux As System.Windows.Forms.RadioButton
    Friend WithEvents rad_PlotAvFlux As System.Windows.Forms.RadioButton
    Friend WithEvents cmbExcelLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmb_FileLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lab_Colour As System.Windows.Forms.Label
    Friend WithEvents cmd_Colour As System.Windows.Forms.Button
    Friend WithEvents chkShowTime As System.Windows.Forms.CheckBox
    Friend WithEvents TabDefaultPanel As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rad_IncludeTransFalse As System.Windows.Forms.RadioButton
    Friend WithEvents rad_IncludeTransTrue As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rad_ChkShadowFalse As System.Windows.Forms.RadioButton
    Friend WithEvents rad_ChkShadowTrue As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadReverseFalse As System.Windows.Forms.RadioButton
    Friend WithEvents radReverseTrue As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_FaceFalse As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_FaceTrue As System.Windows.Forms.RadioButton
    Friend WithEvents Label_FaceEmitter As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDivider As System.Windows.Forms.TextBox
    Friend WithEvents txtEmissivity As System.Windows.Forms.TextBox
    Friend WithEvents txtAmbient As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Rad_RedtoGreen As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_FullColorBar As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_RedtoBlue As System.Windows.Forms.RadioButton
    Friend WithEvents chk_HidePerimeterPoints As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Min As System.Windows.Forms.TextBox
    Friend WithEvents txt_Max As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Chk_ManuallySetFluxLimits As System.Windows.Forms.CheckBox
    Friend WithEvents Pan_Limits As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chkMakeTransparent As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
