' Collects the description of one surface from a tabbed dialog and hands it on as a NewPanels
' object. The caller runs frm_Shapes_Load, which selects the tab matching the main form's input
' choice, wires the focus handlers, sizes the form and fills default values through
' cmdRestore_Click. On OK, CheckData validates the selected tab's text boxes by their name
' prefixes. cmdOK_Click then copies that tab's fields into a new panel and passes it to
' LoadSurface. Cancel only hides the form, so the same instance and its entered values survive
' between showings.
Imports MELNENIX.Save_2
Imports MELNENIX.ComplexWall

Partial Public Class frm_Shapes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copied into a complex wall's Scale on OK; starts at 10.
    ''' </summary>
    Public PixelsPerm As Single = 10
    Private Menu As New System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Created with the form and placed inside PanPicture by the constructor.
    ''' </summary>
    Dim WithEvents aZoomPicBox As New ZoomPicBox

#Region "Cancel Button"
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Hiding instead of closing keeps the instance and all field values for the next time it
        ' is shown.
        Me.Hide()

    End Sub
#End Region

#Region "OK Button -- Load SURFACE _ DATA"
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' CheckData has already told the user what is wrong when it returns False, so nothing is
        ' built here.
        If CheckData() = False Then Exit Sub
        Dim NewPanel As New NewPanels
        Dim rRow As DataRow
        Dim cw As ComplexWall

        ' The tab index picks the surface kind: 0 wall, 1 fire, 2 plume, 3 complex wall, 4 data.
        ' Each tab has its own text boxes, told apart by suffixes such as 1, 2, 3 or CW_.
        Select Case tabShape.SelectedIndex
            Case Is = 0
                NewPanel.PanelType = SurfaceType.Wall
                NewPanel.D = CInt(txtD.Text)
                NewPanel.E = CSng(txtE.Text)
                NewPanel.Name = txtName.Text
                NewPanel.r = chkReverse.Checked
                NewPanel.T = CSng(txtTemp.Text)
                NewPanel.FaceEmitter = chk_FaceAllEmitters.Checked
                NewPanel.IsSolid = chk_IsSolid.Checked

                ' Only the wall tab lets the user choose Type; every other case sets it to True.
                If RadEmit.Checked Then
                    NewPanel.Type = True
                Else
                    NewPanel.Type = False
                End If
                ' A wall is a quadrilateral whose corners are stored at indexes 1 to 4.
                NewPanel.X(1) = CSng(txtP1_X.Text)
                NewPanel.X(2) = CSng(txtP2_X.Text)
                NewPanel.X(3) = CSng(txtP3_X.Text)
                NewPanel.X(4) = CSng(txtP4_X.Text)

                NewPanel.Y(1) = CSng(txtP1_Y.Text)
                NewPanel.Y(2) = CSng(txtP2_Y.Text)
                NewPanel.Y(3) = CSng(txtP3_Y.Text)
                NewPanel.Y(4) = CSng(txtP4_Y.Text)

                NewPanel.Z(1) = CSng(txtP1_Z.Text)
                NewPanel.Z(2) = CSng(txtP2_Z.Text)
                NewPanel.Z(3) = CSng(txtP3_Z.Text)
                NewPanel.Z(4) = CSng(txtP4_Z.Text)
            Case Is = 1
                NewPanel.PanelType = SurfaceType.Fire
                NewPanel.Type = True
                NewPanel.dia_1 = CSng(txtDia.Text)
                NewPanel.Nu_P = CInt(txtNumPanes.Text)
                NewPanel.Name = txtName1.Text
                NewPanel.T = CSng(txtTemp1.Text)
                NewPanel.E = CSng(txtE1.Text)
                NewPanel.D = CInt(txtD1.Text)
                ' Fire and plume shapes use index 1 for the top point and 2 for the base point.
                NewPanel.X(1) = CSng(txtXTop.Text)
                NewPanel.X(2) = CSng(txtXBase.Text)
                NewPanel.Y(1) = CSng(txtYTop.Text)
                NewPanel.Y(2) = CSng(txtYBase.Text)
                NewPanel.Z(1) = CSng(txtZTop.Text)
                NewPanel.Z(2) = CSng(txtZBase.Text)
            Case Is = 2
                NewPanel.PanelType = SurfaceType.Plume
                NewPanel.Type = True
                NewPanel.dia_2 = CSng(txtDia2.Text)
                NewPanel.Nu_P = CInt(txtNumPanes2.Text)
                NewPanel.L = CSng(txtL.Text)
                NewPanel.Name = txtName2.Text
                NewPanel.T = CSng(txtTemp2.Text)
                NewPanel.E = CSng(txtE2.Text)
                NewPanel.D = CInt(txtD2.Text)
                NewPanel.X(1) = CSng(txtXTop2.Text)
                NewPanel.X(2) = CSng(txtXBase2.Text)
                NewPanel.Y(1) = CSng(txtYTop2.Text)
                NewPanel.Y(2) = CSng(txtYBase2.Text)
                NewPanel.Z(1) = CSng(txtZTop2.Text)
                NewPanel.Z(2) = CSng(txtZBase2.Text)
            Case Is = 3
                NewPanel.PanelType = SurfaceType.Complex_Wall
                NewPanel.Type = True
                NewPanel.Name = txtCW_Name.Text
                NewPanel.T = CSng(txtCW_Temp.Text)
                NewPanel.E = CSng(txtCW_E.Text)
                NewPanel.D = CInt(txtCW_D.Text)
                NewPanel.Z(1) = CSng(txtCW_Z1.Text)
                NewPanel.Z(2) = CSng(txtCW_Z2.Text)
                ' A complex wall gives only two heights, so corners 1 and 4 share Z1 and corners 2
                ' and 3 share Z2. For example, Z1=0 and Z2=3 give Z = 0, 3, 3, 0.
                NewPanel.Z(3) = NewPanel.Z(2)
                NewPanel.Z(4) = NewPanel.Z(1)
                NewPanel.r = chk_ReverseCW.Checked

                cw = NewPanel.ComplexWall
                cw.Name = txtCW_Name.Text
                cw.PicturePath = cmb_FileLocation.Text
                cw.Scale = PixelsPerm
                ' The numeric boxes hold Decimal values; Convert.ToInt32 rounds them to the
                ' nearest integer, with halves going to the even one, so 2.5 becomes 2.
                cw.OffsetX = Convert.ToInt32(numOffsetX.Value)
                cw.OffsetY = Convert.ToInt32(numOffsetY.Value)

                If dataPoints.DataSource IsNot Nothing Then
                    For Each rRow In dataPoints.DataSource.rows
                        ' Rows are skipped when either of the first two cells is missing or not
                        ' numeric, such as a blank row. The remaining rows are added in grid
                        ' order.
                        If rRow(0) IsNot Nothing AndAlso IsNumeric(rRow(0)) AndAlso rRow(1) IsNot Nothing AndAlso IsNumeric(rRow(1)) Then
                            cw.WallCoordinates.Add(New ComplexWall.Coordinate(CType(rRow(0), Single), CType(rRow(1), Single)))
                        End If
                    Next
                End If

                cw.Emitter = rad_CW_Emitter.Checked
                ' This clears only the local variable.
                cw = Nothing
            Case Is = 4
                NewPanel.PanelType = SurfaceType.Data
                NewPanel.Type = True
                NewPanel.Name = txtName3.Text
                NewPanel.T = CSng(txtTemp3.Text)
                NewPanel.E = CSng(txtE3.Text)
                NewPanel.D = CInt(txtD3.Text)
                NewPanel.r = chkReverse3.Checked
        End Select
        ' The panel is passed on for every tab. A data surface carries only its name, T, E, D and
        ' r.
        LoadSurface(NewPanel)
        ' Ends the modal dialog without closing it, so the same form instance can be shown again.
        Me.DialogResult = DialogResult.OK
    End Sub
#End Region

    Private Function CheckData() As Boolean
        ' Only the selected tab is checked, so bad values on other tabs do not block OK.
        For Each aCntrl As Control In tabShape.SelectedTab.Controls
            ' Name boxes hold free text and are excluded. Every other control whose name starts
            ' with txt is cast to TextBox.
            If (Strings.Left(aCntrl.Name, 3) = "txt" And Not Strings.Left(aCntrl.Name, 7) = "txtName") And Not aCntrl.Name = "txtCW_Name" Then

                Dim aText As TextBox = CType(aCntrl, TextBox)

                If Not IsNumeric(aText.Text) Then
                    ' The bad field is focused and its text selected, so the message points at it.
                    aText.Focus()
                    aText.SelectionStart = 0
                    aText.SelectionLength = Len(aText.Text)
                    CheckData = False
                    MsgBox("Error found. Please correct highlighted text")
                    Exit Function
                End If

                ' The text is known to be numeric by now and is compared as a number. Exit
                ' Function leaves the result at its default False, so OK aborts just as it does
                ' for non-numeric text.
                If (Strings.Left(aText.Name, 4) = "txtE" Or aText.Name = "txtCW_E") And aText.Text > 1 Then
                    MsgBox("Emissivity can not be greater than 1", MsgBoxStyle.Exclamation)
                    Exit Function
                End If

                ' And binds tighter than Or, so this matches names starting with txtD but not
                ' txtDia, plus txtCW_D. For example, "0" in txtD2 fails here, while txtDia is
                ' handled below.
                If (Strings.Left(aText.Name, 4) = "txtD" And Not Strings.Left(aText.Name, 6) = "txtDia" Or aText.Name = "txtCW_D") And aText.Text < 1 Then
                    MsgBox("At least one divider is required", MsgBoxStyle.Exclamation)
                    Exit Function
                End If
                ' Only an exact zero is rejected here.
                If Strings.Left(aText.Name, 6) = "txtDia" And aText.Text = 0 Then
                    MsgBox("Diameter should be greater than zero", MsgBoxStyle.Exclamation)
                    Exit Function
                End If
                If Strings.Left(aText.Name, 11) = "txtNumPanes" And aText.Text < 1 Then
                    MsgBox("Number of panels should be greater or equal to one", MsgBoxStyle.Exclamation)
                    Exit Function
                End If
                If Strings.Left(aText.Name, 4) = "txtL" And aText.Text = 0 Then
                    MsgBox("Distance L should be greater than zero", MsgBoxStyle.Exclamation)
                    Exit Function
                End If
            End If
        Next
        ' Reached only when every text box on the tab passed all checks.
        Return True
    End Function

#Region "Restore Button"

    Public Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        ' Creates a default Data when none exists, so the reads below have an object to use.
        If CC.AllData Is Nothing Then CC.AllData = New Data
        Dim aCntrl As Control
        ' Only tab pages 0 to 3 are reset; the data tab at index 4 keeps its values.
        For i As Integer = 0 To 3
            Dim aPage As TabPage = Me.tabShape.TabPages.Item(i)
            For Each aCntrl In aPage.Controls
                ' Every txt box is first zeroed, and the later tests overwrite it by prefix, so
                ' their order matters. txtDia also matches the txtD prefix and gets D, then Dia
                ' below replaces it. A name box gets 0, then an empty string.
                If Strings.Left(aCntrl.Name, 3) = "txt" Then
                    aCntrl.Text = 0
                End If
                If Strings.Left(aCntrl.Name, 7) = "txtName" Or aCntrl.Name = "txtCW_Name" Then
                    aCntrl.Text = ""
                End If
                If Strings.Left(aCntrl.Name, 4) = "txtT" Or aCntrl.Name = "txtCW_Temp" Then
                    aCntrl.Text = CC.AllData.Temp
                End If
                If Strings.Left(aCntrl.Name, 4) = "txtE" Or aCntrl.Name = "txtCW_E" Then
                    aCntrl.Text = CC.AllData.E
                End If
                If Strings.Left(aCntrl.Name, 4) = "txtD" Or aCntrl.Name = "txtCW_D" Then
                    aCntrl.Text = CC.AllData.D
                End If
                If Strings.Left(aCntrl.Name, 6) = "txtDia" Then
                    aCntrl.Text = CC.AllData.Dia
                End If
                If Strings.Left(aCntrl.Name, 11) = "txtNumPanes" Then
                    aCntrl.Text = CC.AllData.NumPanes
                End If
                If Strings.Left(aCntrl.Name, 4) = "txtL" Then
                    aCntrl.Text = CC.AllData.L
                End If
            Next
            For Each aCntrl In aPage.Controls
                If Strings.Left(aCntrl.Name, 10) = "chkReverse" Then
                    Dim IsChecked As CheckBox = CType(aCntrl, CheckBox)
                    IsChecked.Checked = CC.AllData.Reverse
                End If
            Next
            ' These two boxes are set again on every pass of the loop; the result is the same each
            ' time.
            chk_FaceAllEmitters.Checked = CC.AllData.FaceEmitter

            chk_IsSolid.Checked = CC.AllData.ChkShadow

            For Each aCntrl In aPage.Controls
                ' Selecting RadEmit makes a restored wall default to Type True in cmdOK_Click.
                If Strings.Left(aCntrl.Name, 7) = "RadEmit" Then
                    Dim IsChecked As RadioButton = CType(aCntrl, RadioButton)
                    IsChecked.Checked = True
                End If
            Next
        Next
    End Sub
#End Region

#Region "Load Shape form"

    ''' <summary>
    ''' Has no Handles clause, so it runs only when called explicitly.
    ''' </summary>
    Public Sub frm_Shapes_Load()
        For Each aTab As TabPage In tabShape.TabPages
            ' Selects the tab whose caption equals the main form's combo text; when none match,
            ' the current selection stays.
            If aTab.Text = mod_Varibles.frm_MELNENIX.cmbInput.Text Then
                tabShape.SelectedTab = aTab
            End If
            For Each aCntrl As Control In aTab.Controls
                If Strings.Left(aCntrl.Name, 3) = "txt" Then
                    ' Handlers are added on every call. Repeated calls attach txtGotFocus more
                    ' than once, and each extra run only repeats the same selection.
                    AddHandler aCntrl.GotFocus, AddressOf txtGotFocus
                End If
            Next
        Next
        If tabShape.SelectedTab.Text = "Complex Wall" Then
            ' The complex wall tab gets the larger size, which makes room for its picture panel
            ' and point grid.
            Me.Size = New Size(822, 600)
        Else
            Me.Size = New Size(412, 435)
        End If
        ' Runs cmdRestore_Click so the fields hold default values each time the form is loaded.
        cmdRestore.PerformClick()
        DrawPolygon()
    End Sub
#End Region

    ''' <summary>
    ''' Selects the whole text on focus, so typing replaces the old value.
    ''' </summary>
    Private Sub txtGotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim aTxt As TextBox = CType(sender, TextBox)
        aTxt.SelectionStart = 0
        aTxt.SelectionLength = Len(aTxt.Text)
    End Sub

#Region "Constructor Stuff"
    Public Sub New()
        InitializeComponent()
        ' A blank first entry is inserted and selected, so no picture path is chosen until the
        ' user picks one.
        cmb_FileLocation.Items.Insert(0, "")
        cmb_FileLocation.SelectedIndex = 0
        aZoomPicBox.AutoScroll = True
        aZoomPicBox.Dock = DockStyle.None
        ' With Fill docking, the parent lays the box out across the whole of PanPicture.
        aZoomPicBox.Dock = DockStyle.Fill
        aZoomPicBox.Image = Nothing
        aZoomPicBox.InterpolationMode = Drawing2D.InterpolationMode.High
        aZoomPicBox.Location = New System.Drawing.Point(9, 10)
        aZoomPicBox.Name = "aPic"
        aZoomPicBox.Zoom = 1
        PanPicture.Controls.Add(aZoomPicBox)
    End Sub
#End Region

    Private Function LoadDataFile() As Boolean
        ' Any runtime error jumps to done, and the function returns its default False.
        On Error GoTo done
        Dim aFile As String
        With OpenFileDialog
            .Filter = "All Files (*.txt*)|*.txt*"
            .FileName = ""
            .ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so the function returns False.
            If Len(.FileName) = 0 Then Exit Function
            aFile = .FileName
        End With
        ' The chosen path is kept in txtFilePath, and True reports success.
        txtFilePath = aFile
        Return True
done:
    End Function
End Class
