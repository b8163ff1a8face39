''' <summary>
''' Lets the user view and edit the settings held in CC.AllData, creating a new Save_2.Data there on
''' load if none exists. Load copies each stored value into its textbox, radio button or check box.
''' OK converts the controls back into CC.AllData, calls InitializeGraphics on
''' frm_MELNENIX.DirectXPicBox and closes the form. Restore only refills the controls with defaults.
''' The two file-location combos are the exception: choosing their "(Browse)" entry writes the
''' picked path to CC.AllData at once.
''' </summary>
Public Class frm_Options
    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        ' Defaults only refill the controls; CC.AllData is unchanged until OK converts and stores
        ' them.
        txtAmbient.Text = 298
        txtEmissivity.Text = 1
        txtDivider.Text = 20
        radReverseFalse.Checked = True
        Rad_FaceFalse.Checked = True
        rad_ChkShadowTrue.Checked = True
        txtSeparator.Text = 20
        chkShowTime.Checked = True
        txt_Max.Text = 100
        txt_Min.Text = 0
        Chk_ManuallySetFluxLimits.Checked = False

        lab_Colour.BackColor = Color.White
        Rad_FullColorBar.Checked = True
        rad_PlotPeakFlux.Checked = True
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        'Sets the veribles to their new value
        Try
            With CC.AllData
                ' Each conversion can throw on non-numeric text, e.g. "abc" in txtSeparator. The
                ' catch then shows the message and the form stays open, but fields assigned before
                ' the failing line, here Temp, E and D, already hold their new values.
                .Temp = CType(txtAmbient.Text, Single)
                .E = CType(txtEmissivity.Text, Single)
                .D = CType(txtDivider.Text, Single)
                .Separator = CType(txtSeparator.Text, Int32)
                .PlotPeakFlux = rad_PlotPeakFlux.Checked
                .ShowTimeOutPut = chkShowTime.Checked
                .MakeTransparent = chkMakeTransparent.Checked
                ' The colour is kept as a packed ARGB integer, which Load turns back into a Color
                ' with FromArgb.
                .BackColor = lab_Colour.BackColor.ToArgb
                .Reverse = radReverseTrue.Checked
                .FaceEmitter = Rad_FaceTrue.Checked
                .ChkShadow = rad_ChkShadowTrue.Checked
                .IncludeTrans = rad_IncludeTransTrue.Checked
                .HidePerimeterPoint = chk_HidePerimeterPoints.Checked
                ' Maps the three colour-bar buttons to 2, 1 or 0; Load's Select Case uses the same
                ' numbers, so the two must change together.
                If Rad_FullColorBar.Checked Then
                    .ColorBar = 2
                ElseIf Rad_RedtoGreen.Checked Then
                    .ColorBar = 1
                Else
                    .ColorBar = 0
                End If
                .UseManualLimts = Chk_ManuallySetFluxLimits.Checked
                .Q_Man_Max = txt_Max.Text
                .Q_Man_Min = txt_Min.Text


                ' The global Q_Max and Q_Min are overwritten only when manual limits are on;
                ' otherwise they keep their current values.
                If .UseManualLimts Then
                    Q_Max = .Q_Man_Max
                    Q_Min = .Q_Man_Min
                End If
                ' Close runs only after InitializeGraphics returns, so an exception from it also
                ' lands in the catch with the form still open.
                Call InitializeGraphics(frm_MELNENIX.DirectXPicBox)
                Me.Close()
            End With

        Catch ex As Exception
            MsgBox("An input error has been found, please correct: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub frm_Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Creates a fresh settings object the first time, so the reads below have an object to
        ' read from.
        If CC.AllData Is Nothing Then
            CC.AllData = New Save_2.Data
        End If
        txtAmbient.Text = CC.AllData.Temp
        txtEmissivity.Text = CC.AllData.E
        txtDivider.Text = CC.AllData.D
        txtSeparator.Text = CC.AllData.Separator
        lab_Colour.BackColor = Color.FromArgb(CC.AllData.BackColor)
        radReverseTrue.Checked = CC.AllData.Reverse
        Rad_FaceTrue.Checked = CC.AllData.FaceEmitter
        ' Both buttons of each pair are set explicitly, so the pair shows the stored value
        ' whichever button the designer left checked.
        If CC.AllData.ChkShadow Then
            rad_ChkShadowTrue.Checked = True
        Else
            rad_ChkShadowFalse.Checked = True
        End If

        If CC.AllData.IncludeTrans Then
            rad_IncludeTransTrue.Checked = True
        Else
            rad_IncludeTransFalse.Checked = True
        End If

        If CC.AllData.PlotPeakFlux Then
            rad_PlotPeakFlux.Checked = True
        Else
            rad_PlotAvFlux.Checked = True
        End If

        Select Case CC.AllData.ColorBar
            Case 2
                Rad_FullColorBar.Checked = True
            Case 1
                Rad_RedtoGreen.Checked = True
            Case 0
                Rad_RedtoBlue.Checked = True
        End Select
        chkShowTime.Checked = CC.AllData.ShowTimeOutPut
        chkMakeTransparent.Checked = CC.AllData.MakeTransparent
        chk_HidePerimeterPoints.Checked = CC.AllData.HidePerimeterPoint
        Chk_ManuallySetFluxLimits.Checked = CC.AllData.UseManualLimts
        txt_Max.Text = CC.AllData.Q_Man_Max
        txt_Min.Text = CC.AllData.Q_Man_Min


        Try
            ' Item 0 of each combo holds the current path and is selected; the browse handlers
            ' below replace that same item. Any failure here is rethrown as an
            ' ApplicationException.
            cmb_FileLocation.Items.Insert(0, CC.AllData.ManualFilePath)
            cmb_FileLocation.SelectedIndex = 0
            cmbExcelLocation.Items.Insert(0, CC.AllData.ExcelFilePath)
            cmbExcelLocation.SelectedIndex = 0

        Catch ex As Exception
            Throw New ApplicationException("Could Not Load Options Form")
        End Try
    End Sub

    Private Sub SetMaxColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New ColorDialog()
        dlg.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New ColorDialog()
        dlg.ShowDialog()
    End Sub

    Private Sub cmd_Colour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Colour.Click
        Dim dlg As New ColorDialog()

        dlg.Color = lab_Colour.BackColor
        dlg.ShowDialog()

        ' The dialog starts from the current colour, so cancelling it leaves the label unchanged.
        ' The colour reaches CC.AllData only when OK is pressed.
        lab_Colour.BackColor = dlg.Color
    End Sub


    Private Sub cmb_FileLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_FileLocation.SelectedIndexChanged
        Dim Combo As ComboBox = CType(sender, ComboBox)
        ' A chosen file replaces item 0 and is saved to ManualFilePath immediately. A cancel gives
        ' an empty FileName, so the old path stays and reselecting item 0 moves the selection off
        ' "(Browse)".
        If Combo.SelectedItem = "(Browse)" Then
            Dim dlg As New OpenFileDialog()

            With dlg
                .InitialDirectory = CC.AllData.ManualFilePath
                .Multiselect = False
                .ShowDialog()
            End With

            Dim strFileName As String
            strFileName = dlg.FileName

            If strFileName <> "" Then
                Combo.Items(0) = strFileName
                CC.AllData.ManualFilePath = strFileName
            End If
            Combo.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbExcelLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbExcelLocation.SelectedIndexChanged
        Dim Combo As ComboBox = CType(sender, ComboBox)
        ' Same pattern as the manual-file combo, but for ExcelFilePath.
        If Combo.SelectedItem = "(Browse)" Then
            Dim dlg As New OpenFileDialog()

            With dlg
                .InitialDirectory = CC.AllData.ExcelFilePath
                .Multiselect = False
                .ShowDialog()
            End With

            Dim strFileName As String
            strFileName = dlg.FileName

            If strFileName <> "" Then
                Combo.Items(0) = strFileName
                CC.AllData.ExcelFilePath = strFileName
            End If
            Combo.SelectedIndex = 0
        End If
    End Sub

    Private Sub Chk_ManuallySetFluxLimits_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ManuallySetFluxLimits.CheckedChanged
        Dim box As CheckBox = CType(sender, CheckBox)
        ' The limit textboxes sit in Pan_Limits, so they are editable only while manual limits are
        ' chosen.
        Pan_Limits.Enabled = box.Checked
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub chkMakeTransparent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMakeTransparent.CheckedChanged

    End Sub
End Class
