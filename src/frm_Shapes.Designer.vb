Partial Class frm_Shapes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Shapes))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdRestore = New System.Windows.Forms.Button
        Me.tabShape = New System.Windows.Forms.TabControl
        Me.tabFlat = New System.Windows.Forms.TabPage
        Me.chk_IsSolid = New System.Windows.Forms.CheckBox
        Me.Label_FaceEmitter = New System.Windows.Forms.Label
        Me.chk_FaceAllEmitters = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.RadRec = New System.Windows.Forms.RadioButton
        Me.RadEmit = New System.Windows.Forms.RadioButton
        Me.chkReverse = New System.Windows.Forms.CheckBox
        Me.txtD = New System.Windows.Forms.TextBox
        Me.txtE = New System.Windows.Forms.TextBox
        Me.txtTemp = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtP4_Z = New System.Windows.Forms.TextBox
        Me.txtP4_Y = New System.Windows.Forms.TextBox
        Me.txtP4_X = New System.Windows.Forms.TextBox
        Me.txtP3_Z = New System.Windows.Forms.TextBox
        Me.txtP3_Y = New System.Windows.Forms.TextBox
        Me.txtP3_X = New System.Windows.Forms.TextBox
        Me.txtP2_Z = New System.Windows.Forms.TextBox
        Me.txtP2_Y = New System.Windows.Forms.TextBox
        Me.txtP2_X = New System.Windows.Forms.TextBox
        Me.txtP1_Z = New System.Windows.Forms.TextBox
        Me.txtP1_Y = New System.Windows.Forms.TextBox
        Me.txtP1_X = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tabFire = New System.Windows.Forms.TabPage
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtD1 = New System.Windows.Forms.TextBox
        Me.txtE1 = New System.Windows.Forms.TextBox
        Me.txtTemp1 = New System.Windows.Forms.TextBox
        Me.txtName1 = New System.Windows.Forms.TextBox
        Me.txtNumPanes = New System.Windows.Forms.TextBox
        Me.txtDia = New System.Windows.Forms.TextBox
        Me.txtZBase = New System.Windows.Forms.TextBox
        Me.txtYBase = New System.Windows.Forms.TextBox
        Me.txtXBase = New System.Windows.Forms.TextBox
        Me.txtZTop = New System.Windows.Forms.TextBox
        Me.txtYTop = New System.Windows.Forms.TextBox
        Me.txtXTop = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.tabPlume = New System.Windows.Forms.TabPage
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.txtL = New System.Windows.Forms.TextBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.txtZBase2 = New System.Windows.Forms.TextBox
        Me.txtYBase2 = New System.Windows.Forms.TextBox
        Me.txtXBase2 = New System.Windows.Forms.TextBox
        Me.txtZTop2 = New System.Windows.Forms.TextBox
        Me.txtYTop2 = New System.Windows.Forms.TextBox
        Me.txtXTop2 = New System.Windows.Forms.TextBox
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.txtD2 = New System.Windows.Forms.TextBox
        Me.txtE2 = New System.Windows.Forms.TextBox
        Me.txtTemp2 = New System.Windows.Forms.TextBox
        Me.txtName2 = New System.Windows.Forms.TextBox
        Me.txtNumPanes2 = New System.Windows.Forms.TextBox
        Me.txtDia2 = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.tabComplexWall = New System.Windows.Forms.TabPage
        Me.rad_CW_Rec = New System.Windows.Forms.RadioButton
        Me.rad_CW_Emitter = New System.Windows.Forms.RadioButton
        Me.PanPicture = New System.Windows.Forms.Panel
        Me.chk_ReverseCW = New System.Windows.Forms.CheckBox
        Me.Label293 = New System.Windows.Forms.Label
        Me.Label294 = New System.Windows.Forms.Label
        Me.Label295 = New System.Windows.Forms.Label
        Me.Label296 = New System.Windows.Forms.Label
        Me.txtCW_Z2 = New System.Windows.Forms.TextBox
        Me.txtCW_Z1 = New System.Windows.Forms.TextBox
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label288 = New System.Windows.Forms.Label
        Me.Label289 = New System.Windows.Forms.Label
        Me.Label290 = New System.Windows.Forms.Label
        Me.Label291 = New System.Windows.Forms.Label
        Me.Label292 = New System.Windows.Forms.Label
        Me.txtCW_D = New System.Windows.Forms.TextBox
        Me.txtCW_E = New System.Windows.Forms.TextBox
        Me.txtCW_Temp = New System.Windows.Forms.TextBox
        Me.Label166 = New System.Windows.Forms.Label
        Me.Label167 = New System.Windows.Forms.Label
        Me.numOffsetY = New System.Windows.Forms.NumericUpDown
        Me.numOffsetX = New System.Windows.Forms.NumericUpDown
        Me.ZoomBar = New System.Windows.Forms.TrackBar
        Me.cmd_Reverse = New System.Windows.Forms.Button
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.txtY = New System.Windows.Forms.TextBox
        Me.txtX = New System.Windows.Forms.TextBox
        Me.cmdSetScale = New System.Windows.Forms.Button
        Me.Label145 = New System.Windows.Forms.Label
        Me.txtCW_Name = New System.Windows.Forms.TextBox
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmd_add = New System.Windows.Forms.Button
        Me.labScale = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.dataPoints = New System.Windows.Forms.DataGridView
        Me.cmb_FileLocation = New System.Windows.Forms.ComboBox
        Me.Label147 = New System.Windows.Forms.Label
        Me.tabData = New System.Windows.Forms.TabPage
        Me.Label112 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.chkReverse3 = New System.Windows.Forms.CheckBox
        Me.txtD3 = New System.Windows.Forms.TextBox
        Me.txtE3 = New System.Windows.Forms.TextBox
        Me.txtTemp3 = New System.Windows.Forms.TextBox
        Me.txtName3 = New System.Windows.Forms.TextBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox34 = New System.Windows.Forms.TextBox
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox36 = New System.Windows.Forms.TextBox
        Me.TextBox37 = New System.Windows.Forms.TextBox
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.TextBox40 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.TextBox50 = New System.Windows.Forms.TextBox
        Me.TextBox51 = New System.Windows.Forms.TextBox
        Me.TextBox52 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.TextBox53 = New System.Windows.Forms.TextBox
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox61 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.tabFloor = New System.Windows.Forms.TabPage
        Me.chk_detector = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label165 = New System.Windows.Forms.Label
        Me.rad_FeederFalse = New System.Windows.Forms.RadioButton
        Me.rad_FeederTrue = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label119 = New System.Windows.Forms.Label
        Me.rad_VisibleFalse = New System.Windows.Forms.RadioButton
        Me.rad_VisibleTrue = New System.Windows.Forms.RadioButton
        Me.panSmk = New System.Windows.Forms.Panel
        Me.cmd_AddVent = New System.Windows.Forms.Button
        Me.Label120 = New System.Windows.Forms.Label
        Me.lst_ZoneHRR = New System.Windows.Forms.ListBox
        Me.cmd_AddFire = New System.Windows.Forms.Button
        Me.cmd_DeleteFire = New System.Windows.Forms.Button
        Me.Label121 = New System.Windows.Forms.Label
        Me.lst_ZoneVentilation = New System.Windows.Forms.ListBox
        Me.cmd_DeleteVent = New System.Windows.Forms.Button
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.panEgress = New System.Windows.Forms.Panel
        Me.Label162 = New System.Windows.Forms.Label
        Me.cmb_AllocateExits_Floor = New System.Windows.Forms.ComboBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.panTTAMonly = New System.Windows.Forms.Panel
        Me.Label123 = New System.Windows.Forms.Label
        Me.Rad_FireAffected_False = New System.Windows.Forms.RadioButton
        Me.Rad_FireAffected_True = New System.Windows.Forms.RadioButton
        Me.Label124 = New System.Windows.Forms.Label
        Me.cmb_WalkingSpeed = New System.Windows.Forms.ComboBox
        Me.txt_ZonePopulation = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.txt_ZoneDensity = New System.Windows.Forms.TextBox
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.cmb_PreMovementTime = New System.Windows.Forms.ComboBox
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.cmdDelete1 = New System.Windows.Forms.Button
        Me.cmdAdd1 = New System.Windows.Forms.Button
        Me.Label132 = New System.Windows.Forms.Label
        Me.lst_ZoneExits = New System.Windows.Forms.ListBox
        Me.cmd_deleteBlockage = New System.Windows.Forms.Button
        Me.cmd_AddBlockage = New System.Windows.Forms.Button
        Me.lst_ZoneBlockages = New System.Windows.Forms.ListBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.txt_ZoneArea = New System.Windows.Forms.TextBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.Label197 = New System.Windows.Forms.Label
        Me.txt_ZoneHeight = New System.Windows.Forms.TextBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.txt_ZoneName = New System.Windows.Forms.TextBox
        Me.txt_ZoneZ = New System.Windows.Forms.TextBox
        Me.txt_ZoneY = New System.Windows.Forms.TextBox
        Me.txt_ZoneX = New System.Windows.Forms.TextBox
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.tabStair = New System.Windows.Forms.TabPage
        Me.grp_StairVents = New System.Windows.Forms.Panel
        Me.Label148 = New System.Windows.Forms.Label
        Me.lst_StairVentilation = New System.Windows.Forms.ListBox
        Me.cmd_DeleteStairVent = New System.Windows.Forms.Button
        Me.cmd_AddStairVent = New System.Windows.Forms.Button
        Me.pan_ExitsIntoStairs = New System.Windows.Forms.Panel
        Me.Label149 = New System.Windows.Forms.Label
        Me.rad_StairTop = New System.Windows.Forms.RadioButton
        Me.rad_StairRight = New System.Windows.Forms.RadioButton
        Me.rad_StairBottom = New System.Windows.Forms.RadioButton
        Me.rad_StairLeft = New System.Windows.Forms.RadioButton
        Me.radUp = New System.Windows.Forms.RadioButton
        Me.radDown = New System.Windows.Forms.RadioButton
        Me.Label150 = New System.Windows.Forms.Label
        Me.Label151 = New System.Windows.Forms.Label
        Me.txt_FloorsServed = New System.Windows.Forms.TextBox
        Me.Label152 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.txt_StairWidth = New System.Windows.Forms.TextBox
        Me.txt_StairLength = New System.Windows.Forms.TextBox
        Me.cmdDelete2 = New System.Windows.Forms.Button
        Me.cmdAdd2 = New System.Windows.Forms.Button
        Me.lst_StairExits = New System.Windows.Forms.ListBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label160 = New System.Windows.Forms.Label
        Me.txt_StairHeight = New System.Windows.Forms.TextBox
        Me.txtTreadWidth = New System.Windows.Forms.TextBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.Label163 = New System.Windows.Forms.Label
        Me.Label164 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.Label169 = New System.Windows.Forms.Label
        Me.Label170 = New System.Windows.Forms.Label
        Me.txt_StairDensity = New System.Windows.Forms.TextBox
        Me.txt_StairPopulation = New System.Windows.Forms.TextBox
        Me.txt_StairName = New System.Windows.Forms.TextBox
        Me.txt_StairZ = New System.Windows.Forms.TextBox
        Me.txt_StairY = New System.Windows.Forms.TextBox
        Me.txt_StairX = New System.Windows.Forms.TextBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.Label172 = New System.Windows.Forms.Label
        Me.Label173 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.tabRamp = New System.Windows.Forms.TabPage
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label176 = New System.Windows.Forms.Label
        Me.Label177 = New System.Windows.Forms.Label
        Me.txt_RampSpeed = New System.Windows.Forms.TextBox
        Me.Label178 = New System.Windows.Forms.Label
        Me.Label179 = New System.Windows.Forms.Label
        Me.txt_RampSpinVert = New System.Windows.Forms.TextBox
        Me.Label180 = New System.Windows.Forms.Label
        Me.txt_RampName = New System.Windows.Forms.TextBox
        Me.cmb_RampExitTo = New System.Windows.Forms.ComboBox
        Me.cmb_RampExit = New System.Windows.Forms.ComboBox
        Me.Label181 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.Label183 = New System.Windows.Forms.Label
        Me.txt_RampSpinHor = New System.Windows.Forms.TextBox
        Me.Label184 = New System.Windows.Forms.Label
        Me.Label185 = New System.Windows.Forms.Label
        Me.Label186 = New System.Windows.Forms.Label
        Me.Label187 = New System.Windows.Forms.Label
        Me.txt_RampWidth = New System.Windows.Forms.TextBox
        Me.txt_RampLength = New System.Windows.Forms.TextBox
        Me.Label188 = New System.Windows.Forms.Label
        Me.Label189 = New System.Windows.Forms.Label
        Me.Label190 = New System.Windows.Forms.Label
        Me.Label191 = New System.Windows.Forms.Label
        Me.Label192 = New System.Windows.Forms.Label
        Me.txt_RampHeight = New System.Windows.Forms.TextBox
        Me.txt_RampTreadWidth = New System.Windows.Forms.TextBox
        Me.txt_RampZ = New System.Windows.Forms.TextBox
        Me.txt_RampY = New System.Windows.Forms.TextBox
        Me.txt_RampX = New System.Windows.Forms.TextBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label194 = New System.Windows.Forms.Label
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label198 = New System.Windows.Forms.Label
        Me.tabLift = New System.Windows.Forms.TabPage
        Me.grp_LiftVents = New System.Windows.Forms.Panel
        Me.lst_LiftVentilation = New System.Windows.Forms.ListBox
        Me.Label199 = New System.Windows.Forms.Label
        Me.cmd_AddLiftVent = New System.Windows.Forms.Button
        Me.cmd_DeleteLiftVent = New System.Windows.Forms.Button
        Me.pan_LiftExitFrom = New System.Windows.Forms.Panel
        Me.Label200 = New System.Windows.Forms.Label
        Me.rad_LiftTop = New System.Windows.Forms.RadioButton
        Me.rad_LiftRight = New System.Windows.Forms.RadioButton
        Me.rad_LiftBottom = New System.Windows.Forms.RadioButton
        Me.rad_LiftLeft = New System.Windows.Forms.RadioButton
        Me.Label201 = New System.Windows.Forms.Label
        Me.Label202 = New System.Windows.Forms.Label
        Me.txt_LiftTimeDoorsOpen = New System.Windows.Forms.TextBox
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label204 = New System.Windows.Forms.Label
        Me.txt_LiftMaxWaitingTime = New System.Windows.Forms.TextBox
        Me.Label205 = New System.Windows.Forms.Label
        Me.Label206 = New System.Windows.Forms.Label
        Me.txt_LiftTimeToMaxSpeed = New System.Windows.Forms.TextBox
        Me.Label207 = New System.Windows.Forms.Label
        Me.Label208 = New System.Windows.Forms.Label
        Me.txt_LiftSpeed = New System.Windows.Forms.TextBox
        Me.Label209 = New System.Windows.Forms.Label
        Me.Label210 = New System.Windows.Forms.Label
        Me.Label211 = New System.Windows.Forms.Label
        Me.Label212 = New System.Windows.Forms.Label
        Me.txt_LiftWidth = New System.Windows.Forms.TextBox
        Me.txt_LiftLength = New System.Windows.Forms.TextBox
        Me.cmdDelete3 = New System.Windows.Forms.Button
        Me.cmdAdd3 = New System.Windows.Forms.Button
        Me.lst_LiftExits = New System.Windows.Forms.ListBox
        Me.Label213 = New System.Windows.Forms.Label
        Me.Label214 = New System.Windows.Forms.Label
        Me.Label215 = New System.Windows.Forms.Label
        Me.txt_LiftHeight = New System.Windows.Forms.TextBox
        Me.Label216 = New System.Windows.Forms.Label
        Me.Label217 = New System.Windows.Forms.Label
        Me.txt_LiftName = New System.Windows.Forms.TextBox
        Me.txt_LiftZ = New System.Windows.Forms.TextBox
        Me.txt_LiftY = New System.Windows.Forms.TextBox
        Me.txt_LiftX = New System.Windows.Forms.TextBox
        Me.Label218 = New System.Windows.Forms.Label
        Me.Label219 = New System.Windows.Forms.Label
        Me.Label220 = New System.Windows.Forms.Label
        Me.Label221 = New System.Windows.Forms.Label
        Me.tabExit = New System.Windows.Forms.TabPage
        Me.chk_AlwaysTake = New System.Windows.Forms.CheckBox
        Me.cmb_AllocateExits_Exit = New System.Windows.Forms.ComboBox
        Me.Label222 = New System.Windows.Forms.Label
        Me.Label223 = New System.Windows.Forms.Label
        Me.Label224 = New System.Windows.Forms.Label
        Me.Label225 = New System.Windows.Forms.Label
        Me.Label226 = New System.Windows.Forms.Label
        Me.Label227 = New System.Windows.Forms.Label
        Me.Label228 = New System.Windows.Forms.Label
        Me.Label229 = New System.Windows.Forms.Label
        Me.Label230 = New System.Windows.Forms.Label
        Me.txt_ExitDuration = New System.Windows.Forms.TextBox
        Me.txt_ExitOff = New System.Windows.Forms.TextBox
        Me.Label231 = New System.Windows.Forms.Label
        Me.Label232 = New System.Windows.Forms.Label
        Me.txt_ExitStart = New System.Windows.Forms.TextBox
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label234 = New System.Windows.Forms.Label
        Me.txt_AllocationType = New System.Windows.Forms.TextBox
        Me.grp_ExitVents = New System.Windows.Forms.Panel
        Me.Label235 = New System.Windows.Forms.Label
        Me.txt_VentProb = New System.Windows.Forms.TextBox
        Me.Label236 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.radCorridor = New System.Windows.Forms.RadioButton
        Me.radStair = New System.Windows.Forms.RadioButton
        Me.RadDoor = New System.Windows.Forms.RadioButton
        Me.Label237 = New System.Windows.Forms.Label
        Me.Label238 = New System.Windows.Forms.Label
        Me.Label239 = New System.Windows.Forms.Label
        Me.txt_ExitWidth = New System.Windows.Forms.TextBox
        Me.Label240 = New System.Windows.Forms.Label
        Me.txt_ExitName = New System.Windows.Forms.TextBox
        Me.tabHRR = New System.Windows.Forms.TabPage
        Me.rad_DataFile = New System.Windows.Forms.RadioButton
        Me.rad_User = New System.Windows.Forms.RadioButton
        Me.grp_Data = New System.Windows.Forms.GroupBox
        Me.cmb_FilePath = New System.Windows.Forms.ComboBox
        Me.grp_User = New System.Windows.Forms.GroupBox
        Me.Label241 = New System.Windows.Forms.Label
        Me.cmb_HRR_ActivationType = New System.Windows.Forms.ComboBox
        Me.lab_HRR_Value = New System.Windows.Forms.Label
        Me.txt_HRR_Value = New System.Windows.Forms.TextBox
        Me.Label242 = New System.Windows.Forms.Label
        Me.Label243 = New System.Windows.Forms.Label
        Me.txt_FuelLoad = New System.Windows.Forms.TextBox
        Me.Label244 = New System.Windows.Forms.Label
        Me.Label245 = New System.Windows.Forms.Label
        Me.Chk_UseArea = New System.Windows.Forms.CheckBox
        Me.Label246 = New System.Windows.Forms.Label
        Me.txt_Calorific = New System.Windows.Forms.TextBox
        Me.Label247 = New System.Windows.Forms.Label
        Me.Label248 = New System.Windows.Forms.Label
        Me.txt_Seconds = New System.Windows.Forms.TextBox
        Me.chk_Sprinklers = New System.Windows.Forms.CheckBox
        Me.txt_HHRPerArea = New System.Windows.Forms.TextBox
        Me.chk_Manual = New System.Windows.Forms.CheckBox
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.txt_AreaOfFire = New System.Windows.Forms.TextBox
        Me.chk_FireGrowth = New System.Windows.Forms.CheckBox
        Me.cmb_FireGrowth = New System.Windows.Forms.ComboBox
        Me.grp_Spks = New System.Windows.Forms.GroupBox
        Me.chk_LimitHRR = New System.Windows.Forms.CheckBox
        Me.Label251 = New System.Windows.Forms.Label
        Me.txt_MaxSmokeTemp = New System.Windows.Forms.TextBox
        Me.chk_LimitTemp = New System.Windows.Forms.CheckBox
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.txt_Horizontal = New System.Windows.Forms.TextBox
        Me.Label255 = New System.Windows.Forms.Label
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.txt_RTI = New System.Windows.Forms.TextBox
        Me.txt_ActivationTemp = New System.Windows.Forms.TextBox
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.txt_Vertical = New System.Windows.Forms.TextBox
        Me.Label261 = New System.Windows.Forms.Label
        Me.txt_HRRName = New System.Windows.Forms.TextBox
        Me.tabVent = New System.Windows.Forms.TabPage
        Me.panWindowOnly = New System.Windows.Forms.Panel
        Me.Label262 = New System.Windows.Forms.Label
        Me.txt_balHeight = New System.Windows.Forms.TextBox
        Me.Label263 = New System.Windows.Forms.Label
        Me.Label264 = New System.Windows.Forms.Label
        Me.txt_balDepth = New System.Windows.Forms.TextBox
        Me.Label265 = New System.Windows.Forms.Label
        Me.Label266 = New System.Windows.Forms.Label
        Me.Label267 = New System.Windows.Forms.Label
        Me.chk_PlumeAdherred = New System.Windows.Forms.CheckBox
        Me.Label268 = New System.Windows.Forms.Label
        Me.cmbPlumeType = New System.Windows.Forms.ComboBox
        Me.txt_ChannellingWidth = New System.Windows.Forms.TextBox
        Me.Chk_Mechanical = New System.Windows.Forms.CheckBox
        Me.grp_Mechanical = New System.Windows.Forms.GroupBox
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.txt_ExtractPoints = New System.Windows.Forms.TextBox
        Me.lab_MechUnits = New System.Windows.Forms.Label
        Me.txt_MechValues = New System.Windows.Forms.TextBox
        Me.Label272 = New System.Windows.Forms.Label
        Me.cmb_Mech_ActivationType = New System.Windows.Forms.ComboBox
        Me.Label273 = New System.Windows.Forms.Label
        Me.Label274 = New System.Windows.Forms.Label
        Me.Label275 = New System.Windows.Forms.Label
        Me.txt_Height = New System.Windows.Forms.TextBox
        Me.txt_Extract = New System.Windows.Forms.TextBox
        Me.chk_Natural = New System.Windows.Forms.CheckBox
        Me.Label276 = New System.Windows.Forms.Label
        Me.txt_VentName = New System.Windows.Forms.TextBox
        Me.grp_Natural = New System.Windows.Forms.GroupBox
        Me.Label277 = New System.Windows.Forms.Label
        Me.lab_Units = New System.Windows.Forms.Label
        Me.txt_NaturalValue = New System.Windows.Forms.TextBox
        Me.Label278 = New System.Windows.Forms.Label
        Me.cmb_Nat_ActivationType = New System.Windows.Forms.ComboBox
        Me.Label279 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.txt_VentSoffit = New System.Windows.Forms.TextBox
        Me.Rad_Roof = New System.Windows.Forms.RadioButton
        Me.rad_Window = New System.Windows.Forms.RadioButton
        Me.Label281 = New System.Windows.Forms.Label
        Me.Label282 = New System.Windows.Forms.Label
        Me.txt_VentHeight = New System.Windows.Forms.TextBox
        Me.Label283 = New System.Windows.Forms.Label
        Me.Label284 = New System.Windows.Forms.Label
        Me.Label285 = New System.Windows.Forms.Label
        Me.txt_InletArea = New System.Windows.Forms.TextBox
        Me.txt_VentArea = New System.Windows.Forms.TextBox
        Me.Label286 = New System.Windows.Forms.Label
        Me.Label287 = New System.Windows.Forms.Label
        Me.txt_VentCoefficient = New System.Windows.Forms.TextBox
        Me.tabShape.SuspendLayout()
        Me.tabFlat.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFire.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPlume.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabComplexWall.SuspendLayout()
        CType(Me.numOffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabData.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFloor.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panSmk.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panEgress.SuspendLayout()
        Me.panTTAMonly.SuspendLayout()
        Me.tabStair.SuspendLayout()
        Me.grp_StairVents.SuspendLayout()
        Me.pan_ExitsIntoStairs.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRamp.SuspendLayout()
        Me.tabLift.SuspendLayout()
        Me.grp_LiftVents.SuspendLayout()
        Me.pan_LiftExitFrom.SuspendLayout()
        Me.tabExit.SuspendLayout()
        Me.grp_ExitVents.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabHRR.SuspendLayout()
        Me.grp_Data.SuspendLayout()
        Me.grp_User.SuspendLayout()
        Me.grp_Spks.SuspendLayout()
        Me.tabVent.SuspendLayout()
        Me.panWindowOnly.SuspendLayout()
        Me.grp_Mechanical.SuspendLayout()
        Me.grp_Natural.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(675, 730)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(56, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(737, 730)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(56, 24)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdRestore
        '
        Me.cmdRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRestore.Location = New System.Drawing.Point(12, 730)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(110, 24)
        Me.cmdRestore.TabIndex = 2
        Me.cmdRestore.Text = "Restore defaults"
        Me.cmdRestore.UseVisualStyleBackColor = True
        '
        'tabShape
        '
        Me.tabShape.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabShape.Controls.Add(Me.tabFlat)
        Me.tabShape.Controls.Add(Me.tabFire)
        Me.tabShape.Controls.Add(Me.tabPlume)
        Me.tabShape.Controls.Add(Me.tabComplexWall)
        Me.tabShape.Controls.Add(Me.tabData)
        Me.tabShape.Location = New System.Drawing.Point(12, 12)
        Me.tabShape.Name = "tabShape"
        Me.tabShape.SelectedIndex = 0
        Me.tabShape.Size = New System.Drawing.Size(781, 712)
        Me.tabShape.TabIndex = 0
        '
        'tabFlat
        '
        Me.tabFlat.Controls.Add(Me.chk_IsSolid)
        Me.tabFlat.Controls.Add(Me.Label_FaceEmitter)
        Me.tabFlat.Controls.Add(Me.chk_FaceAllEmitters)
        Me.tabFlat.Controls.Add(Me.PictureBox1)
        Me.tabFlat.Controls.Add(Me.Label19)
        Me.tabFlat.Controls.Add(Me.Label18)
        Me.tabFlat.Controls.Add(Me.Label17)
        Me.tabFlat.Controls.Add(Me.Label15)
        Me.tabFlat.Controls.Add(Me.Label12)
        Me.tabFlat.Controls.Add(Me.Label13)
        Me.tabFlat.Controls.Add(Me.Label14)
        Me.tabFlat.Controls.Add(Me.Label11)
        Me.tabFlat.Controls.Add(Me.Label10)
        Me.tabFlat.Controls.Add(Me.Label9)
        Me.tabFlat.Controls.Add(Me.Label8)
        Me.tabFlat.Controls.Add(Me.RadRec)
        Me.tabFlat.Controls.Add(Me.RadEmit)
        Me.tabFlat.Controls.Add(Me.chkReverse)
        Me.tabFlat.Controls.Add(Me.txtD)
        Me.tabFlat.Controls.Add(Me.txtE)
        Me.tabFlat.Controls.Add(Me.txtTemp)
        Me.tabFlat.Controls.Add(Me.txtName)
        Me.tabFlat.Controls.Add(Me.txtP4_Z)
        Me.tabFlat.Controls.Add(Me.txtP4_Y)
        Me.tabFlat.Controls.Add(Me.txtP4_X)
        Me.tabFlat.Controls.Add(Me.txtP3_Z)
        Me.tabFlat.Controls.Add(Me.txtP3_Y)
        Me.tabFlat.Controls.Add(Me.txtP3_X)
        Me.tabFlat.Controls.Add(Me.txtP2_Z)
        Me.tabFlat.Controls.Add(Me.txtP2_Y)
        Me.tabFlat.Controls.Add(Me.txtP2_X)
        Me.tabFlat.Controls.Add(Me.txtP1_Z)
        Me.tabFlat.Controls.Add(Me.txtP1_Y)
        Me.tabFlat.Controls.Add(Me.txtP1_X)
        Me.tabFlat.Controls.Add(Me.Label7)
        Me.tabFlat.Controls.Add(Me.Label6)
        Me.tabFlat.Controls.Add(Me.Label5)
        Me.tabFlat.Controls.Add(Me.Label4)
        Me.tabFlat.Controls.Add(Me.Label3)
        Me.tabFlat.Controls.Add(Me.Label2)
        Me.tabFlat.Controls.Add(Me.Label1)
        Me.tabFlat.Location = New System.Drawing.Point(4, 22)
        Me.tabFlat.Name = "tabFlat"
        Me.tabFlat.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFlat.Size = New System.Drawing.Size(773, 686)
        Me.tabFlat.TabIndex = 0
        Me.tabFlat.Text = "Panel"
        Me.tabFlat.UseVisualStyleBackColor = True
        '
        'chk_IsSolid
        '
        Me.chk_IsSolid.AutoSize = True
        Me.chk_IsSolid.Location = New System.Drawing.Point(121, 262)
        Me.chk_IsSolid.Name = "chk_IsSolid"
        Me.chk_IsSolid.Size = New System.Drawing.Size(58, 17)
        Me.chk_IsSolid.TabIndex = 24
        Me.chk_IsSolid.Text = "Is solid"
        Me.chk_IsSolid.UseVisualStyleBackColor = True
        '
        'Label_FaceEmitter
        '
        Me.Label_FaceEmitter.Location = New System.Drawing.Point(34, 333)
        Me.Label_FaceEmitter.Name = "Label_FaceEmitter"
        Me.Label_FaceEmitter.Size = New System.Drawing.Size(333, 63)
        Me.Label_FaceEmitter.TabIndex = 28
        Me.Label_FaceEmitter.Text = resources.GetString("Label_FaceEmitter.Text")
        Me.Label_FaceEmitter.Visible = False
        '
        'chk_FaceAllEmitters
        '
        Me.chk_FaceAllEmitters.AutoSize = True
        Me.chk_FaceAllEmitters.Enabled = False
        Me.chk_FaceAllEmitters.Location = New System.Drawing.Point(37, 313)
        Me.chk_FaceAllEmitters.Name = "chk_FaceAllEmitters"
        Me.chk_FaceAllEmitters.Size = New System.Drawing.Size(313, 17)
        Me.chk_FaceAllEmitters.TabIndex = 27
        Me.chk_FaceAllEmitters.Text = "Make Receiver Face All Emitter’s Sub Panels Simultaneously"
        Me.chk_FaceAllEmitters.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(249, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(118, 263)
        Me.PictureBox1.TabIndex = 38
        Me.PictureBox1.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(210, 65)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "m"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(210, 91)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "m"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(210, 117)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "m"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(210, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "m"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(158, 231)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "#"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(158, 205)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "#"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(158, 179)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "K"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(31, 224)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Divider"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(31, 198)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Emissivity"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(31, 172)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Temperature"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(31, 146)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Name"
        '
        'RadRec
        '
        Me.RadRec.AutoSize = True
        Me.RadRec.Location = New System.Drawing.Point(37, 285)
        Me.RadRec.Name = "RadRec"
        Me.RadRec.Size = New System.Drawing.Size(68, 17)
        Me.RadRec.TabIndex = 25
        Me.RadRec.TabStop = True
        Me.RadRec.Text = "Receiver"
        Me.RadRec.UseVisualStyleBackColor = True
        '
        'RadEmit
        '
        Me.RadEmit.AutoSize = True
        Me.RadEmit.Location = New System.Drawing.Point(121, 285)
        Me.RadEmit.Name = "RadEmit"
        Me.RadEmit.Size = New System.Drawing.Size(57, 17)
        Me.RadEmit.TabIndex = 26
        Me.RadEmit.TabStop = True
        Me.RadEmit.Text = "Emitter"
        Me.RadEmit.UseVisualStyleBackColor = True
        '
        'chkReverse
        '
        Me.chkReverse.AutoSize = True
        Me.chkReverse.Location = New System.Drawing.Point(37, 262)
        Me.chkReverse.Name = "chkReverse"
        Me.chkReverse.Size = New System.Drawing.Size(66, 17)
        Me.chkReverse.TabIndex = 23
        Me.chkReverse.Text = "Reverse"
        Me.chkReverse.UseVisualStyleBackColor = True
        '
        'txtD
        '
        Me.txtD.Location = New System.Drawing.Point(112, 224)
        Me.txtD.Name = "txtD"
        Me.txtD.Size = New System.Drawing.Size(43, 20)
        Me.txtD.TabIndex = 22
        Me.txtD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE
        '
        Me.txtE.Location = New System.Drawing.Point(112, 198)
        Me.txtE.Name = "txtE"
        Me.txtE.Size = New System.Drawing.Size(43, 20)
        Me.txtE.TabIndex = 21
        Me.txtE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTemp
        '
        Me.txtTemp.ForeColor = System.Drawing.Color.Red
        Me.txtTemp.Location = New System.Drawing.Point(112, 172)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(43, 20)
        Me.txtTemp.TabIndex = 20
        Me.txtTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(112, 146)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(92, 20)
        Me.txtName.TabIndex = 19
        '
        'txtP4_Z
        '
        Me.txtP4_Z.ForeColor = System.Drawing.Color.Blue
        Me.txtP4_Z.Location = New System.Drawing.Point(161, 110)
        Me.txtP4_Z.Name = "txtP4_Z"
        Me.txtP4_Z.Size = New System.Drawing.Size(43, 20)
        Me.txtP4_Z.TabIndex = 18
        Me.txtP4_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP4_Y
        '
        Me.txtP4_Y.ForeColor = System.Drawing.Color.Blue
        Me.txtP4_Y.Location = New System.Drawing.Point(112, 110)
        Me.txtP4_Y.Name = "txtP4_Y"
        Me.txtP4_Y.Size = New System.Drawing.Size(43, 20)
        Me.txtP4_Y.TabIndex = 17
        Me.txtP4_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP4_X
        '
        Me.txtP4_X.ForeColor = System.Drawing.Color.Blue
        Me.txtP4_X.Location = New System.Drawing.Point(63, 110)
        Me.txtP4_X.Name = "txtP4_X"
        Me.txtP4_X.Size = New System.Drawing.Size(43, 20)
        Me.txtP4_X.TabIndex = 16
        Me.txtP4_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP3_Z
        '
        Me.txtP3_Z.ForeColor = System.Drawing.Color.Blue
        Me.txtP3_Z.Location = New System.Drawing.Point(161, 84)
        Me.txtP3_Z.Name = "txtP3_Z"
        Me.txtP3_Z.Size = New System.Drawing.Size(43, 20)
        Me.txtP3_Z.TabIndex = 15
        Me.txtP3_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP3_Y
        '
        Me.txtP3_Y.ForeColor = System.Drawing.Color.Blue
        Me.txtP3_Y.Location = New System.Drawing.Point(112, 84)
        Me.txtP3_Y.Name = "txtP3_Y"
        Me.txtP3_Y.Size = New System.Drawing.Size(43, 20)
        Me.txtP3_Y.TabIndex = 14
        Me.txtP3_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP3_X
        '
        Me.txtP3_X.ForeColor = System.Drawing.Color.Blue
        Me.txtP3_X.Location = New System.Drawing.Point(63, 84)
        Me.txtP3_X.Name = "txtP3_X"
        Me.txtP3_X.Size = New System.Drawing.Size(43, 20)
        Me.txtP3_X.TabIndex = 13
        Me.txtP3_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP2_Z
        '
        Me.txtP2_Z.ForeColor = System.Drawing.Color.Blue
        Me.txtP2_Z.Location = New System.Drawing.Point(161, 58)
        Me.txtP2_Z.Name = "txtP2_Z"
        Me.txtP2_Z.Size = New System.Drawing.Size(43, 20)
        Me.txtP2_Z.TabIndex = 12
        Me.txtP2_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP2_Y
        '
        Me.txtP2_Y.ForeColor = System.Drawing.Color.Blue
        Me.txtP2_Y.Location = New System.Drawing.Point(112, 58)
        Me.txtP2_Y.Name = "txtP2_Y"
        Me.txtP2_Y.Size = New System.Drawing.Size(43, 20)
        Me.txtP2_Y.TabIndex = 11
        Me.txtP2_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP2_X
        '
        Me.txtP2_X.ForeColor = System.Drawing.Color.Blue
        Me.txtP2_X.Location = New System.Drawing.Point(63, 58)
        Me.txtP2_X.Name = "txtP2_X"
        Me.txtP2_X.Size = New System.Drawing.Size(43, 20)
        Me.txtP2_X.TabIndex = 10
        Me.txtP2_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP1_Z
        '
        Me.txtP1_Z.ForeColor = System.Drawing.Color.Blue
        Me.txtP1_Z.Location = New System.Drawing.Point(161, 32)
        Me.txtP1_Z.Name = "txtP1_Z"
        Me.txtP1_Z.Size = New System.Drawing.Size(43, 20)
        Me.txtP1_Z.TabIndex = 9
        Me.txtP1_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP1_Y
        '
        Me.txtP1_Y.ForeColor = System.Drawing.Color.Blue
        Me.txtP1_Y.Location = New System.Drawing.Point(112, 32)
        Me.txtP1_Y.Name = "txtP1_Y"
        Me.txtP1_Y.Size = New System.Drawing.Size(43, 20)
        Me.txtP1_Y.TabIndex = 8
        Me.txtP1_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtP1_X
        '
        Me.txtP1_X.ForeColor = System.Drawing.Color.Blue
        Me.txtP1_X.Location = New System.Drawing.Point(63, 32)
        Me.txtP1_X.Name = "txtP1_X"
        Me.txtP1_X.Size = New System.Drawing.Size(43, 20)
        Me.txtP1_X.TabIndex = 7
        Me.txtP1_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(176, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(14, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Z"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(127, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Y"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(79, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "X"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "P_4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "P_3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "P_2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "P_1"
        '
        'tabFire
        '
        Me.tabFire.Controls.Add(Me.Label34)
        Me.tabFire.Controls.Add(Me.Label33)
        Me.tabFire.Controls.Add(Me.PictureBox2)
        Me.tabFire.Controls.Add(Me.Label16)
        Me.tabFire.Controls.Add(Me.Label20)
        Me.tabFire.Controls.Add(Me.Label21)
        Me.tabFire.Controls.Add(Me.Label22)
        Me.tabFire.Controls.Add(Me.Label23)
        Me.tabFire.Controls.Add(Me.Label24)
        Me.tabFire.Controls.Add(Me.Label25)
        Me.tabFire.Controls.Add(Me.Label26)
        Me.tabFire.Controls.Add(Me.Label27)
        Me.tabFire.Controls.Add(Me.Label28)
        Me.tabFire.Controls.Add(Me.Label29)
        Me.tabFire.Controls.Add(Me.txtD1)
        Me.tabFire.Controls.Add(Me.txtE1)
        Me.tabFire.Controls.Add(Me.txtTemp1)
        Me.tabFire.Controls.Add(Me.txtName1)
        Me.tabFire.Controls.Add(Me.txtNumPanes)
        Me.tabFire.Controls.Add(Me.txtDia)
        Me.tabFire.Controls.Add(Me.txtZBase)
        Me.tabFire.Controls.Add(Me.txtYBase)
        Me.tabFire.Controls.Add(Me.txtXBase)
        Me.tabFire.Controls.Add(Me.txtZTop)
        Me.tabFire.Controls.Add(Me.txtYTop)
        Me.tabFire.Controls.Add(Me.txtXTop)
        Me.tabFire.Controls.Add(Me.Label30)
        Me.tabFire.Controls.Add(Me.Label31)
        Me.tabFire.Controls.Add(Me.Label32)
        Me.tabFire.Controls.Add(Me.Label35)
        Me.tabFire.Controls.Add(Me.Label36)
        Me.tabFire.Location = New System.Drawing.Point(4, 22)
        Me.tabFire.Name = "tabFire"
        Me.tabFire.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFire.Size = New System.Drawing.Size(773, 686)
        Me.tabFire.TabIndex = 1
        Me.tabFire.Text = "Fire"
        Me.tabFire.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(18, 116)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(78, 13)
        Me.Label34.TabIndex = 78
        Me.Label34.Text = "Num. of panels"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(18, 90)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 13)
        Me.Label33.TabIndex = 77
        Me.Label33.Text = "Diameter"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(249, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(118, 247)
        Me.PictureBox2.TabIndex = 76
        Me.InitializeFirePlumeWallDataLayout()
        Me.InitializeFloorLayout()
        Me.InitializeStairRampLiftLayout()
        Me.InitializeExitHrrVentLayout()
        Me.InitializeVentFormLayout()
    End Sub

End Class
