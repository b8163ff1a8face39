Partial Class frm_melnenixMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpInbox As System.Windows.Forms.GroupBox
    Friend WithEvents grpOutput As System.Windows.Forms.GroupBox
    Friend WithEvents cmdRender As System.Windows.Forms.Button
    Friend WithEvents cmdPanel As System.Windows.Forms.Button
    Friend WithEvents cmdRun As System.Windows.Forms.Button
    Friend WithEvents radOut As System.Windows.Forms.RadioButton
    Friend WithEvents radIn As System.Windows.Forms.RadioButton
    Friend WithEvents grpGraphicsOutput As System.Windows.Forms.GroupBox
    Friend WithEvents DirectXPicBox As System.Windows.Forms.PictureBox
    Friend WithEvents cmbInput As System.Windows.Forms.ComboBox
    Friend WithEvents txtInput As System.Windows.Forms.RichTextBox
    Friend WithEvents txtResults As System.Windows.Forms.RichTextBox
    Friend WithEvents VerticalScrollBar As System.Windows.Forms.TrackBar
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRad As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtTemp As System.Windows.Forms.MaskedTextBox
    Friend WithEvents About As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents UserManual As System.Windows.Forms.MenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdAxis As System.Windows.Forms.Button
    Friend WithEvents chk_SubPanels As System.Windows.Forms.CheckBox
    Friend WithEvents chk_RenderImage As System.Windows.Forms.CheckBox
    Friend WithEvents tbl_Results As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dataViewResults As System.Windows.Forms.DataGridView
    Friend WithEvents cmdShowResults As System.Windows.Forms.Button
    Friend WithEvents ChartMELNENIXResults As AxMicrosoft.Office.Interop.Owc11.AxChartSpace
    Friend WithEvents cmd_Plot As System.Windows.Forms.Button
    Friend WithEvents txt_X As System.Windows.Forms.TextBox
    Friend WithEvents txt_Y As System.Windows.Forms.TextBox
    Friend WithEvents txt_z As System.Windows.Forms.TextBox
    Friend WithEvents panContainer As System.Windows.Forms.Panel
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem40 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem

#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_melnenixMain))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuNew = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.MenuItem40 = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuSaveAs = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.About = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.UserManual = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmbInput = New System.Windows.Forms.ComboBox
        Me.radOut = New System.Windows.Forms.RadioButton
        Me.radIn = New System.Windows.Forms.RadioButton
        Me.cmdPanel = New System.Windows.Forms.Button
        Me.txtResults = New System.Windows.Forms.RichTextBox
        Me.cmdRender = New System.Windows.Forms.Button
        Me.cmdRun = New System.Windows.Forms.Button
        Me.txtRad = New System.Windows.Forms.MaskedTextBox
        Me.txtTemp = New System.Windows.Forms.MaskedTextBox
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.VerticalScrollBar = New System.Windows.Forms.TrackBar
        Me.Button2 = New System.Windows.Forms.Button
        Me.cmdShowResults = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.grpInbox = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtInput = New System.Windows.Forms.RichTextBox
        Me.grpOutput = New System.Windows.Forms.GroupBox
        Me.grpGraphicsOutput = New System.Windows.Forms.GroupBox
        Me.chk_RenderImage = New System.Windows.Forms.CheckBox
        Me.chk_SubPanels = New System.Windows.Forms.CheckBox
        Me.cmdAxis = New System.Windows.Forms.Button
        Me.tbl_Results = New System.Windows.Forms.TableLayoutPanel
        Me.txt_Y = New System.Windows.Forms.TextBox
        Me.ChartMELNENIXResults = New AxMicrosoft.Office.Interop.Owc11.AxChartSpace
        Me.dataViewResults = New System.Windows.Forms.DataGridView
        Me.txt_X = New System.Windows.Forms.TextBox
        Me.txt_z = New System.Windows.Forms.TextBox
        Me.cmd_Plot = New System.Windows.Forms.Button
        Me.DirectXPicBox = New System.Windows.Forms.PictureBox
        Me.panContainer = New System.Windows.Forms.Panel
        CType(Me.VerticalScrollBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInbox.SuspendLayout()
        Me.grpOutput.SuspendLayout()
        Me.grpGraphicsOutput.SuspendLayout()
        Me.tbl_Results.SuspendLayout()
        CType(Me.ChartMELNENIXResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataViewResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DirectXPicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem6})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNew, Me.mnuOpen, Me.MenuItem40, Me.mnuSave, Me.mnuSaveAs, Me.MenuItem10, Me.mnuExit})
        Me.MenuItem1.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Index = 0
        Me.mnuNew.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuNew.Text = "&New"
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 1
        Me.mnuOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuOpen.Text = "&Open"
        '
        'MenuItem40
        '
        Me.MenuItem40.Index = 2
        Me.MenuItem40.Text = "-"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 3
        Me.mnuSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.mnuSave.Text = "&Save"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Index = 4
        Me.mnuSaveAs.Text = "Save As"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 5
        Me.MenuItem10.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 6
        Me.mnuExit.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.mnuExit.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "&Options"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.About, Me.MenuItem5, Me.UserManual, Me.MenuItem3})
        Me.MenuItem6.Text = "&Help"
        '
        'About
        '
        Me.About.Index = 0
        Me.About.Text = "About"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "-"
        '
        'UserManual
        '
        Me.UserManual.Index = 2
        Me.UserManual.Text = "Open User Manual"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "Open Excel Input File"
        '
        'cmbInput
        '
        Me.cmbInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInput.FormattingEnabled = True
        Me.cmbInput.Location = New System.Drawing.Point(92, 197)
        Me.cmbInput.Name = "cmbInput"
        Me.cmbInput.Size = New System.Drawing.Size(89, 21)
        Me.cmbInput.TabIndex = 3
        Me.ToolTip.SetToolTip(Me.cmbInput, "Select new surface to generate")
        '
        'radOut
        '
        Me.radOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.radOut.Appearance = System.Windows.Forms.Appearance.Button
        Me.radOut.AutoSize = True
        Me.radOut.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.radOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radOut.Location = New System.Drawing.Point(224, 197)
        Me.radOut.Name = "radOut"
        Me.radOut.Size = New System.Drawing.Size(29, 23)
        Me.radOut.TabIndex = 5
        Me.radOut.Text = ">>"
        Me.ToolTip.SetToolTip(Me.radOut, "Expand input box")
        Me.radOut.UseVisualStyleBackColor = False
        '
        'radIn
        '
        Me.radIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.radIn.Appearance = System.Windows.Forms.Appearance.Button
        Me.radIn.AutoSize = True
        Me.radIn.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.radIn.Checked = True
        Me.radIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radIn.Location = New System.Drawing.Point(189, 197)
        Me.radIn.Name = "radIn"
        Me.radIn.Size = New System.Drawing.Size(29, 23)
        Me.radIn.TabIndex = 4
        Me.radIn.TabStop = True
        Me.radIn.Text = "<<"
        Me.ToolTip.SetToolTip(Me.radIn, "Reduce input box")
        Me.radIn.UseVisualStyleBackColor = False
        '
        'cmdPanel
        '
        Me.cmdPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdPanel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPanel.Location = New System.Drawing.Point(5, 197)
        Me.cmdPanel.Name = "cmdPanel"
        Me.cmdPanel.Size = New System.Drawing.Size(81, 27)
        Me.cmdPanel.TabIndex = 2
        Me.cmdPanel.Text = "Insert"
        Me.ToolTip.SetToolTip(Me.cmdPanel, "Insert a panel or shape for analysis. Select a line and Edit it's values using t" & _
                "his control.")
        Me.cmdPanel.UseVisualStyleBackColor = False
        '
        'txtResults
        '
        Me.txtResults.Location = New System.Drawing.Point(6, 19)
        Me.txtResults.Name = "txtResults"
        Me.txtResults.Size = New System.Drawing.Size(248, 144)
        Me.txtResults.TabIndex = 0
        Me.txtResults.Text = ""
        Me.ToolTip.SetToolTip(Me.txtResults, "Thermal radiation per unit area, averaged over the panels.")
        '
        'cmdRender
        '
        Me.cmdRender.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRender.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdRender.Location = New System.Drawing.Point(19, 276)
        Me.cmdRender.Name = "cmdRender"
        Me.cmdRender.Size = New System.Drawing.Size(81, 27)
        Me.cmdRender.TabIndex = 1
        Me.cmdRender.Text = "Render"
        Me.ToolTip.SetToolTip(Me.cmdRender, "Show the current case in 3D. This will remove the current analysed case.")
        Me.cmdRender.UseVisualStyleBackColor = False
        '
        'cmdRun
        '
        Me.cmdRun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRun.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdRun.Location = New System.Drawing.Point(105, 276)
        Me.cmdRun.Name = "cmdRun"
        Me.cmdRun.Size = New System.Drawing.Size(81, 27)
        Me.cmdRun.TabIndex = 2
        Me.cmdRun.Text = "Run"
        Me.ToolTip.SetToolTip(Me.cmdRun, "Analyse the current case in 3D.")
        Me.cmdRun.UseVisualStyleBackColor = False
        '
        'txtRad
        '
        Me.txtRad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRad.Location = New System.Drawing.Point(149, 230)
        Me.txtRad.Mask = "00000.00 kW/m2"
        Me.txtRad.Name = "txtRad"
        Me.txtRad.Size = New System.Drawing.Size(105, 20)
        Me.txtRad.TabIndex = 8
        Me.txtRad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip.SetToolTip(Me.txtRad, "Enter a radiation flux  and the equivalent temperature is shown." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Delete values which are not" & _
                " needed.  The control does not allow " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you to type over values.")
        '
        'txtTemp
        '
        Me.txtTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTemp.Location = New System.Drawing.Point(6, 230)
        Me.txtTemp.Mask = "00000.00 K"
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(105, 20)
        Me.txtTemp.TabIndex = 6
        Me.txtTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip.SetToolTip(Me.txtTemp, "Enter a temperature and the equivalent radiation flux is shown." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Delete values which are not" & _
                " needed.  The control does not allow " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you to type over values.")
        '
        'cmdCopy
        '
        Me.cmdCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.ForeColor = System.Drawing.Color.Black
        Me.cmdCopy.Location = New System.Drawing.Point(15, 423)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(45, 28)
        Me.cmdCopy.TabIndex = 3
        Me.cmdCopy.Text = "&Copy"
        Me.ToolTip.SetToolTip(Me.cmdCopy, "Use this control to copy a picture of the application to your clipboard.  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You may then paste this picture into report" & _
                "s etc.")
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'VerticalScrollBar
        '
        Me.VerticalScrollBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VerticalScrollBar.Location = New System.Drawing.Point(763, 12)
        Me.VerticalScrollBar.Name = "VerticalScrollBar"
        Me.VerticalScrollBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.VerticalScrollBar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VerticalScrollBar.RightToLeftLayout = True
        Me.VerticalScrollBar.Size = New System.Drawing.Size(45, 474)
        Me.VerticalScrollBar.TabIndex = 5
        Me.VerticalScrollBar.TabStop = False
        Me.VerticalScrollBar.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.ToolTip.SetToolTip(Me.VerticalScrollBar, "Use this control to highlight incident heat flux.")
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(10, 169)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(69, 20)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Paste Text"
        Me.ToolTip.SetToolTip(Me.Button2, "Paste text")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'cmdShowResults
        '
        Me.cmdShowResults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdShowResults.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdShowResults.Location = New System.Drawing.Point(192, 276)
        Me.cmdShowResults.Name = "cmdShowResults"
        Me.cmdShowResults.Size = New System.Drawing.Size(81, 27)
        Me.cmdShowResults.TabIndex = 6
        Me.cmdShowResults.Text = "Graph"
        Me.ToolTip.SetToolTip(Me.cmdShowResults, "Analyse the current case in 3D.")
        Me.cmdShowResults.UseVisualStyleBackColor = False
        '
        'grpInbox
        '
        Me.grpInbox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpInbox.Controls.Add(Me.Button2)
        Me.grpInbox.Controls.Add(Me.txtRad)
        Me.grpInbox.Controls.Add(Me.txtTemp)
        Me.grpInbox.Controls.Add(Me.Label1)
        Me.grpInbox.Controls.Add(Me.txtInput)
        Me.grpInbox.Controls.Add(Me.cmbInput)
        Me.grpInbox.Controls.Add(Me.radOut)
        Me.grpInbox.Controls.Add(Me.radIn)
        Me.grpInbox.Controls.Add(Me.cmdPanel)
        Me.grpInbox.ForeColor = System.Drawing.Color.White
        Me.grpInbox.Location = New System.Drawing.Point(14, 12)
        Me.grpInbox.Name = "grpInbox"
        Me.grpInbox.Size = New System.Drawing.Size(260, 258)
        Me.grpInbox.TabIndex = 0
        Me.grpInbox.TabStop = False
        Me.grpInbox.Text = "Input"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(123, 233)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "="
        '
        'txtInput
        '
        Me.txtInput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInput.Location = New System.Drawing.Point(6, 19)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(248, 172)
        Me.txtInput.TabIndex = 0
        Me.txtInput.Text = ""
        '
        'grpOutput
        '
        Me.grpOutput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpOutput.Controls.Add(Me.txtResults)
        Me.grpOutput.ForeColor = System.Drawing.Color.White
        Me.grpOutput.Location = New System.Drawing.Point(14, 309)
        Me.grpOutput.Name = "grpOutput"
        Me.grpOutput.Size = New System.Drawing.Size(260, 169)
        Me.grpOutput.TabIndex = 3
        Me.grpOutput.TabStop = False
        Me.grpOutput.Text = "Results"
        '
        'grpGraphicsOutput
        '
        Me.grpGraphicsOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpGraphicsOutput.Controls.Add(Me.chk_RenderImage)
        Me.grpGraphicsOutput.Controls.Add(Me.chk_SubPanels)
        Me.grpGraphicsOutput.Controls.Add(Me.cmdAxis)
        Me.grpGraphicsOutput.Controls.Add(Me.cmdCopy)
        Me.grpGraphicsOutput.Controls.Add(Me.tbl_Results)
        Me.grpGraphicsOutput.Controls.Add(Me.DirectXPicBox)
        Me.grpGraphicsOutput.ForeColor = System.Drawing.Color.White
        Me.grpGraphicsOutput.Location = New System.Drawing.Point(280, 12)
        Me.grpGraphicsOutput.Name = "grpGraphicsOutput"
        Me.grpGraphicsOutput.Size = New System.Drawing.Size(477, 466)
        Me.grpGraphicsOutput.TabIndex = 4
        Me.grpGraphicsOutput.TabStop = False
        Me.grpGraphicsOutput.Text = "Output"
        '
        'chk_RenderImage
        '
        Me.chk_RenderImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_RenderImage.AutoSize = True
        Me.chk_RenderImage.BackColor = System.Drawing.Color.White
        Me.chk_RenderImage.Enabled = False
        Me.chk_RenderImage.ForeColor = System.Drawing.Color.Black
        Me.chk_RenderImage.Location = New System.Drawing.Point(146, 421)
        Me.chk_RenderImage.Name = "chk_RenderImage"
        Me.chk_RenderImage.Size = New System.Drawing.Size(97, 17)
        Me.chk_RenderImage.TabIndex = 0
        Me.chk_RenderImage.Text = "Render images"
        Me.chk_RenderImage.UseVisualStyleBackColor = False
        '
        'chk_SubPanels
        '
        Me.chk_SubPanels.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chk_SubPanels.AutoSize = True
        Me.chk_SubPanels.BackColor = System.Drawing.Color.White
        Me.chk_SubPanels.Enabled = False
        Me.chk_SubPanels.ForeColor = System.Drawing.Color.Black
        Me.chk_SubPanels.Location = New System.Drawing.Point(146, 438)
        Me.chk_SubPanels.Name = "chk_SubPanels"
        Me.chk_SubPanels.Size = New System.Drawing.Size(126, 17)
        Me.chk_SubPanels.TabIndex = 1
        Me.chk_SubPanels.Text = "Show sub panel lines"
        Me.chk_SubPanels.UseVisualStyleBackColor = False
        '
        'cmdAxis
        '
        Me.cmdAxis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAxis.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAxis.ForeColor = System.Drawing.Color.Black
        Me.cmdAxis.Location = New System.Drawing.Point(66, 423)
        Me.cmdAxis.Name = "cmdAxis"
        Me.cmdAxis.Size = New System.Drawing.Size(74, 28)
        Me.cmdAxis.TabIndex = 4
        Me.cmdAxis.Text = "Show axis"
        Me.cmdAxis.UseVisualStyleBackColor = False
        '
        'tbl_Results
        '
        Me.tbl_Results.ColumnCount = 4
        Me.tbl_Results.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 201.0!))
        Me.tbl_Results.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.42175!))
        Me.tbl_Results.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.89125!))
        Me.tbl_Results.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tbl_Results.Controls.Add(Me.txt_Y, 2, 0)
        Me.tbl_Results.Controls.Add(Me.ChartMELNENIXResults, 1, 1)
        Me.tbl_Results.Controls.Add(Me.dataViewResults, 0, 1)
        Me.tbl_Results.Controls.Add(Me.txt_X, 1, 0)
        Me.tbl_Results.Controls.Add(Me.txt_z, 3, 0)
        Me.tbl_Results.Controls.Add(Me.cmd_Plot, 0, 0)
        Me.tbl_Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbl_Results.Location = New System.Drawing.Point(3, 16)
        Me.tbl_Results.Name = "tbl_Results"
        Me.tbl_Results.RowCount = 2
        Me.tbl_Results.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tbl_Results.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_Results.Size = New System.Drawing.Size(471, 447)
        Me.tbl_Results.TabIndex = 5
        Me.tbl_Results.Visible = False
        '
        'txt_Y
        '
        Me.txt_Y.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_Y.Location = New System.Drawing.Point(294, 3)
        Me.txt_Y.Name = "txt_Y"
        Me.txt_Y.Size = New System.Drawing.Size(83, 20)
        Me.txt_Y.TabIndex = 18
        Me.txt_Y.Text = "Y = "
        Me.txt_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChartMELNENIXResults
        '
        Me.tbl_Results.SetColumnSpan(Me.ChartMELNENIXResults, 3)
        Me.ChartMELNENIXResults.DataSource = Nothing
        Me.ChartMELNENIXResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartMELNENIXResults.Enabled = True
        Me.ChartMELNENIXResults.Location = New System.Drawing.Point(204, 31)
        Me.ChartMELNENIXResults.Name = "ChartMELNENIXResults"
        Me.ChartMELNENIXResults.OcxState = CType(resources.GetObject("ChartMELNENIXResults.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ChartMELNENIXResults.Size = New System.Drawing.Size(264, 413)
        Me.ChartMELNENIXResults.TabIndex = 15
        '
        'dataViewResults
        '
        Me.dataViewResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataViewResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataViewResults.Location = New System.Drawing.Point(3, 31)
        Me.dataViewResults.Name = "dataViewResults"
        Me.dataViewResults.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dataViewResults.Size = New System.Drawing.Size(195, 413)
        Me.dataViewResults.TabIndex = 14
        '
        'txt_X
        '
        Me.txt_X.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_X.Location = New System.Drawing.Point(204, 3)
        Me.txt_X.Name = "txt_X"
        Me.txt_X.Size = New System.Drawing.Size(84, 20)
        Me.txt_X.TabIndex = 17
        Me.txt_X.Text = "X ="
        Me.txt_X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_z
        '
        Me.txt_z.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_z.Location = New System.Drawing.Point(383, 3)
        Me.txt_z.Name = "txt_z"
        Me.txt_z.Size = New System.Drawing.Size(85, 20)
        Me.txt_z.TabIndex = 19
        Me.txt_z.Text = "Z ="
        Me.txt_z.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmd_Plot
        '
        Me.cmd_Plot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmd_Plot.ForeColor = System.Drawing.Color.Black
        Me.cmd_Plot.Location = New System.Drawing.Point(3, 3)
        Me.cmd_Plot.Name = "cmd_Plot"
        Me.cmd_Plot.Size = New System.Drawing.Size(195, 22)
        Me.cmd_Plot.TabIndex = 16
        Me.cmd_Plot.Text = "Plot Flux From Centroid"
        Me.cmd_Plot.UseVisualStyleBackColor = True
        '
        'DirectXPicBox
        '
        Me.DirectXPicBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DirectXPicBox.BackColor = System.Drawing.Color.White
        Me.DirectXPicBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DirectXPicBox.Location = New System.Drawing.Point(6, 19)
        Me.DirectXPicBox.Name = "DirectXPicBox"
        Me.DirectXPicBox.Size = New System.Drawing.Size(465, 441)
        Me.DirectXPicBox.TabIndex = 0
        Me.DirectXPicBox.TabStop = False
        '
        'panContainer
        '
        Me.panContainer.Controls.Add(Me.cmdShowResults)
        Me.panContainer.Controls.Add(Me.grpInbox)
        Me.panContainer.Controls.Add(Me.cmdRun)
        Me.panContainer.Controls.Add(Me.VerticalScrollBar)
        Me.panContainer.Controls.Add(Me.cmdRender)
        Me.panContainer.Controls.Add(Me.grpGraphicsOutput)
        Me.panContainer.Controls.Add(Me.grpOutput)
        Me.panContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panContainer.Location = New System.Drawing.Point(0, 0)
        Me.panContainer.Name = "panContainer"
        Me.panContainer.Size = New System.Drawing.Size(797, 490)
        Me.panContainer.TabIndex = 7
        '
        'frm_melnenixMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(797, 490)
        Me.Controls.Add(Me.panContainer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frm_melnenixMain"
        Me.Text = "MELNENIX"
        CType(Me.VerticalScrollBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInbox.ResumeLayout(False)
        Me.grpInbox.PerformLayout()
        Me.grpOutput.ResumeLayout(False)
        Me.grpGraphicsOutput.ResumeLayout(False)
        Me.grpGraphicsOutput.PerformLayout()
        Me.tbl_Results.ResumeLayout(False)
        Me.tbl_Results.PerformLayout()
        CType(Me.ChartMELNENIXResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataViewResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DirectXPicBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panContainer.ResumeLayout(False)
        Me.panContainer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
