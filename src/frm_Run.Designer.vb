<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Run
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtNumE = New System.Windows.Forms.TextBox
        Me.txtNumES = New System.Windows.Forms.TextBox
        Me.txtNumR = New System.Windows.Forms.TextBox
        Me.txtNumRS = New System.Windows.Forms.TextBox
        Me.txtNumIts = New System.Windows.Forms.TextBox
        Me.txtRAM_Av = New System.Windows.Forms.TextBox
        Me.txtRAM_Re = New System.Windows.Forms.TextBox
        Me.txtRAM_PerCent = New System.Windows.Forms.TextBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.cmdRunCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Number of emitter panels:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Number of emitter sub panels:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Number of receiver panels:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Number of receiver sub panels:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(60, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Number of iterations:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "RAM avalible (MB):"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "RAM remaining (MB):"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 194)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Percent remaining (%):"
        '
        'txtNumE
        '
        Me.txtNumE.Enabled = False
        Me.txtNumE.Location = New System.Drawing.Point(234, 9)
        Me.txtNumE.Name = "txtNumE"
        Me.txtNumE.Size = New System.Drawing.Size(78, 20)
        Me.txtNumE.TabIndex = 9
        '
        'txtNumES
        '
        Me.txtNumES.Enabled = False
        Me.txtNumES.Location = New System.Drawing.Point(234, 35)
        Me.txtNumES.Name = "txtNumES"
        Me.txtNumES.Size = New System.Drawing.Size(78, 20)
        Me.txtNumES.TabIndex = 10
        '
        'txtNumR
        '
        Me.txtNumR.Enabled = False
        Me.txtNumR.Location = New System.Drawing.Point(234, 61)
        Me.txtNumR.Name = "txtNumR"
        Me.txtNumR.Size = New System.Drawing.Size(78, 20)
        Me.txtNumR.TabIndex = 11
        '
        'txtNumRS
        '
        Me.txtNumRS.Enabled = False
        Me.txtNumRS.Location = New System.Drawing.Point(234, 87)
        Me.txtNumRS.Name = "txtNumRS"
        Me.txtNumRS.Size = New System.Drawing.Size(78, 20)
        Me.txtNumRS.TabIndex = 12
        '
        'txtNumIts
        '
        Me.txtNumIts.Enabled = False
        Me.txtNumIts.Location = New System.Drawing.Point(234, 113)
        Me.txtNumIts.Name = "txtNumIts"
        Me.txtNumIts.Size = New System.Drawing.Size(78, 20)
        Me.txtNumIts.TabIndex = 13
        '
        'txtRAM_Av
        '
        Me.txtRAM_Av.Enabled = False
        Me.txtRAM_Av.Location = New System.Drawing.Point(234, 143)
        Me.txtRAM_Av.Name = "txtRAM_Av"
        Me.txtRAM_Av.Size = New System.Drawing.Size(78, 20)
        Me.txtRAM_Av.TabIndex = 14
        '
        'txtRAM_Re
        '
        Me.txtRAM_Re.Enabled = False
        Me.txtRAM_Re.Location = New System.Drawing.Point(234, 169)
        Me.txtRAM_Re.Name = "txtRAM_Re"
        Me.txtRAM_Re.Size = New System.Drawing.Size(78, 20)
        Me.txtRAM_Re.TabIndex = 15
        '
        'txtRAM_PerCent
        '
        Me.txtRAM_PerCent.Enabled = False
        Me.txtRAM_PerCent.Location = New System.Drawing.Point(234, 195)
        Me.txtRAM_PerCent.Name = "txtRAM_PerCent"
        Me.txtRAM_PerCent.Size = New System.Drawing.Size(78, 20)
        Me.txtRAM_PerCent.TabIndex = 16
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 233)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 16)
        Me.ProgressBar1.TabIndex = 17
        '
        'cmdRunCancel
        '
        Me.cmdRunCancel.Location = New System.Drawing.Point(234, 267)
        Me.cmdRunCancel.Name = "cmdRunCancel"
        Me.cmdRunCancel.Size = New System.Drawing.Size(78, 23)
        Me.cmdRunCancel.TabIndex = 18
        Me.cmdRunCancel.Text = "Run"
        Me.cmdRunCancel.UseVisualStyleBackColor = True
        '
        'frm_Run
        '
        Me.AcceptButton = Me.cmdRunCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(325, 302)
        Me.Controls.Add(Me.cmdRunCancel)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.txtRAM_PerCent)
        Me.Controls.Add(Me.txtRAM_Re)
        Me.Controls.Add(Me.txtRAM_Av)
        Me.Controls.Add(Me.txtNumIts)
        Me.Controls.Add(Me.txtNumRS)
        Me.Controls.Add(Me.txtNumR)
        Me.Controls.Add(Me.txtNumES)
        Me.Controls.Add(Me.txtNumE)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_Run"
        Me.Text = "MELNENIX - Run"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNumE As System.Windows.Forms.TextBox
    Friend WithEvents txtNumES As System.Windows.Forms.TextBox
    Friend WithEvents txtNumR As System.Windows.Forms.TextBox
    Friend WithEvents txtNumRS As System.Windows.Forms.TextBox
    Friend WithEvents txtNumIts As System.Windows.Forms.TextBox
    Friend WithEvents txtRAM_Av As System.Windows.Forms.TextBox
    Friend WithEvents txtRAM_Re As System.Windows.Forms.TextBox
    Friend WithEvents txtRAM_PerCent As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdRunCancel As System.Windows.Forms.Button
End Class
