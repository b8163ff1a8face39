''' <summary>
''' Edits the grid settings that DrawAxis reads from CC.AllData. Each value is stored as soon as it
''' is changed, so the view, re-rendered while this form is open, follows it.
''' </summary>
Public Class frm_ShowAxis

    Private Sub frm_ShowAxis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With CC.AllData
            chkAllAxis.Checked = .AllAxisOnOff
            chkPlane0.Checked = .GridAxis(0).AxisOnOff
            chkPlane1.Checked = .GridAxis(1).AxisOnOff
            chkPlane2.Checked = .GridAxis(2).AxisOnOff
            lab_Colour.BackColor = Color.FromArgb(.AxisColor)
        End With
        ShowValues()
    End Sub

    Private Sub ShowValues()
        With CC.AllData
            txtLocation0.Text = .GridAxis(0).Location
            txtLocation1.Text = .GridAxis(1).Location
            txtLocation2.Text = .GridAxis(2).Location
            txtOriginX.Text = .Origin(0)
            txtOriginY.Text = .Origin(1)
            txtOriginZ.Text = .Origin(2)
            txtGridSize.Text = .AxisGridSize
            txtLineSize.Text = .GridLineSize
        End With
    End Sub

    Private Sub chk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllAxis.CheckedChanged, chkPlane0.CheckedChanged, chkPlane1.CheckedChanged, chkPlane2.CheckedChanged
        With CC.AllData
            .AllAxisOnOff = chkAllAxis.Checked
            .GridAxis(0).AxisOnOff = chkPlane0.Checked
            .GridAxis(1).AxisOnOff = chkPlane1.Checked
            .GridAxis(2).AxisOnOff = chkPlane2.Checked
        End With
    End Sub

    ''' <summary>
    ''' A box that is not a number, or a grid spacing not above 0 (DrawAxis steps by it), is
    ''' refused and the stored values are shown again.
    ''' </summary>
    Private Sub txt_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLocation0.Validating, txtLocation1.Validating, txtLocation2.Validating, txtOriginX.Validating, txtOriginY.Validating, txtOriginZ.Validating, txtGridSize.Validating, txtLineSize.Validating
        Dim txt As TextBox = sender
        If Not IsNumeric(txt.Text) Then
            MsgBox("Please enter a number", MsgBoxStyle.Exclamation)
            ShowValues()
            Exit Sub
        End If
        If txt Is txtGridSize And CSng(txt.Text) <= 0 Then
            MsgBox("The grid spacing must be greater than zero", MsgBoxStyle.Exclamation)
            ShowValues()
            Exit Sub
        End If
        With CC.AllData
            Select Case txt.Name
                Case "txtLocation0" : .GridAxis(0).Location = txt.Text
                Case "txtLocation1" : .GridAxis(1).Location = txt.Text
                Case "txtLocation2" : .GridAxis(2).Location = txt.Text
                Case "txtOriginX" : .Origin(0) = txt.Text
                Case "txtOriginY" : .Origin(1) = txt.Text
                Case "txtOriginZ" : .Origin(2) = txt.Text
                Case "txtGridSize" : .AxisGridSize = txt.Text
                Case "txtLineSize" : .GridLineSize = txt.Text
            End Select
        End With
    End Sub

    Private Sub cmdColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColour.Click
        Dim dlg As New ColorDialog()
        dlg.Color = lab_Colour.BackColor
        dlg.ShowDialog()
        lab_Colour.BackColor = dlg.Color
        CC.AllData.AxisColor = dlg.Color.ToArgb
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frm_ShowAxis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The main window's button stops the re-render timer once it is enabled again.
        frm_MELNENIX.cmdAxis.Enabled = True
    End Sub
End Class
