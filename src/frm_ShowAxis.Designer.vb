<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ShowAxis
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkAllAxis = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkPlane0 = New System.Windows.Forms.CheckBox
        Me.txtLocation0 = New System.Windows.Forms.TextBox
        Me.chkPlane1 = New System.Windows.Forms.CheckBox
        Me.txtLocation1 = New System.Windows.Forms.TextBox
        Me.chkPlane2 = New System.Windows.Forms.CheckBox
        Me.txtLocation2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtOriginX = New System.Windows.Forms.TextBox
        Me.txtOriginY = New System.Windows.Forms.TextBox
        Me.txtOriginZ = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtGridSize = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtLineSize = New System.Windows.Forms.TextBox
        Me.cmdColour = New System.Windows.Forms.Button
        Me.lab_Colour = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chkAllAxis
        '
        Me.chkAllAxis.Location = New System.Drawing.Point(12, 12)
        Me.chkAllAxis.Name = "chkAllAxis"
        Me.chkAllAxis.Size = New System.Drawing.Size(200, 20)
        Me.chkAllAxis.TabIndex = 0
        Me.chkAllAxis.Text = "Show the axis grid"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(170, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Location"
        '
        'chkPlane0
        '
        Me.chkPlane0.Location = New System.Drawing.Point(12, 60)
        Me.chkPlane0.Name = "chkPlane0"
        Me.chkPlane0.Size = New System.Drawing.Size(150, 20)
        Me.chkPlane0.TabIndex = 2
        Me.chkPlane0.Text = "XY plane at Z ="
        '
        'txtLocation0
        '
        Me.txtLocation0.Location = New System.Drawing.Point(170, 60)
        Me.txtLocation0.Name = "txtLocation0"
        Me.txtLocation0.Size = New System.Drawing.Size(60, 20)
        Me.txtLocation0.TabIndex = 3
        '
        'chkPlane1
        '
        Me.chkPlane1.Location = New System.Drawing.Point(12, 86)
        Me.chkPlane1.Name = "chkPlane1"
        Me.chkPlane1.Size = New System.Drawing.Size(150, 20)
        Me.chkPlane1.TabIndex = 4
        Me.chkPlane1.Text = "YZ plane at X ="
        '
        'txtLocation1
        '
        Me.txtLocation1.Location = New System.Drawing.Point(170, 86)
        Me.txtLocation1.Name = "txtLocation1"
        Me.txtLocation1.Size = New System.Drawing.Size(60, 20)
        Me.txtLocation1.TabIndex = 5
        '
        'chkPlane2
        '
        Me.chkPlane2.Location = New System.Drawing.Point(12, 112)
        Me.chkPlane2.Name = "chkPlane2"
        Me.chkPlane2.Size = New System.Drawing.Size(150, 20)
        Me.chkPlane2.TabIndex = 6
        Me.chkPlane2.Text = "XZ plane at Y ="
        '
        'txtLocation2
        '
        Me.txtLocation2.Location = New System.Drawing.Point(170, 112)
        Me.txtLocation2.Name = "txtLocation2"
        Me.txtLocation2.Size = New System.Drawing.Size(60, 20)
        Me.txtLocation2.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Origin X, Y, Z"
        '
        'txtOriginX
        '
        Me.txtOriginX.Location = New System.Drawing.Point(170, 140)
        Me.txtOriginX.Name = "txtOriginX"
        Me.txtOriginX.Size = New System.Drawing.Size(60, 20)
        Me.txtOriginX.TabIndex = 9
        '
        'txtOriginY
        '
        Me.txtOriginY.Location = New System.Drawing.Point(236, 140)
        Me.txtOriginY.Name = "txtOriginY"
        Me.txtOriginY.Size = New System.Drawing.Size(60, 20)
        Me.txtOriginY.TabIndex = 10
        '
        'txtOriginZ
        '
        Me.txtOriginZ.Location = New System.Drawing.Point(302, 140)
        Me.txtOriginZ.Name = "txtOriginZ"
        Me.txtOriginZ.Size = New System.Drawing.Size(60, 20)
        Me.txtOriginZ.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Grid spacing"
        '
        'txtGridSize
        '
        Me.txtGridSize.Location = New System.Drawing.Point(170, 166)
        Me.txtGridSize.Name = "txtGridSize"
        Me.txtGridSize.Size = New System.Drawing.Size(60, 20)
        Me.txtGridSize.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Line size"
        '
        'txtLineSize
        '
        Me.txtLineSize.Location = New System.Drawing.Point(170, 192)
        Me.txtLineSize.Name = "txtLineSize"
        Me.txtLineSize.Size = New System.Drawing.Size(60, 20)
        Me.txtLineSize.TabIndex = 15
        '
        'cmdColour
        '
        Me.cmdColour.Location = New System.Drawing.Point(12, 220)
        Me.cmdColour.Name = "cmdColour"
        Me.cmdColour.Size = New System.Drawing.Size(75, 23)
        Me.cmdColour.TabIndex = 16
        Me.cmdColour.Text = "Colour"
        '
        'lab_Colour
        '
        Me.lab_Colour.Location = New System.Drawing.Point(170, 222)
        Me.lab_Colour.Name = "lab_Colour"
        Me.lab_Colour.Size = New System.Drawing.Size(60, 20)
        Me.lab_Colour.TabIndex = 17
        Me.lab_Colour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(311, 256)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 18
        Me.cmdClose.Text = "Close"
        '
        'frm_ShowAxis
        '
        Me.ClientSize = New System.Drawing.Size(398, 291)
        Me.Controls.Add(Me.chkAllAxis)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkPlane0)
        Me.Controls.Add(Me.txtLocation0)
        Me.Controls.Add(Me.chkPlane1)
        Me.Controls.Add(Me.txtLocation1)
        Me.Controls.Add(Me.chkPlane2)
        Me.Controls.Add(Me.txtLocation2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtOriginX)
        Me.Controls.Add(Me.txtOriginY)
        Me.Controls.Add(Me.txtOriginZ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtGridSize)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtLineSize)
        Me.Controls.Add(Me.cmdColour)
        Me.Controls.Add(Me.lab_Colour)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_ShowAxis"
        Me.Text = "MELNENIX - Axis grid"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkAllAxis As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkPlane0 As System.Windows.Forms.CheckBox
    Friend WithEvents txtLocation0 As System.Windows.Forms.TextBox
    Friend WithEvents chkPlane1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtLocation1 As System.Windows.Forms.TextBox
    Friend WithEvents chkPlane2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtLocation2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOriginX As System.Windows.Forms.TextBox
    Friend WithEvents txtOriginY As System.Windows.Forms.TextBox
    Friend WithEvents txtOriginZ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtGridSize As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLineSize As System.Windows.Forms.TextBox
    Friend WithEvents cmdColour As System.Windows.Forms.Button
    Friend WithEvents lab_Colour As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
