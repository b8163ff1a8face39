Imports Microsoft.DirectX
Imports Microsoft.DirectX.Direct3D
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO

Public Class frm_melnenixMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the current case file. Nothing means the case has never been saved or opened, so
    ''' Save goes through Save As instead.
    ''' </summary>
    Private strFileName As String
    ''' <summary>
    ''' Path passed in at start-up. mnuOpen_Click uses it once in place of the open dialog and then
    ''' clears it, so later opens show the dialog.
    ''' </summary>
    Private cmdLine As String
    ''' <summary>
    ''' Set by SaveData whenever a text box changes. New, Open, Exit and closing check it before
    ''' asking whether to save, and a successful save or load clears it.
    ''' </summary>
    Private FileChange As Boolean
    Private myHandle As Integer
    ''' <summary>
    ''' True only while mnuOpen_Click copies loaded values into the text boxes, so that SaveData
    ''' ignores those TextChanged events and the freshly opened case is not marked as changed.
    ''' </summary>
    Private FileLoading As Boolean
    ''' <summary>
    ''' Set by mnuSaveAs_Click when its dialog is cancelled. Callers clear it before saving and
    ''' check it afterwards to stop their own action.
    ''' </summary>
    Private SaveCancelled As Boolean
    ''' <summary>
    ''' Stops cmbInput_SelectedIndexChanged from opening the shape dialog while the form sets the
    ''' combo box's first selection.
    ''' </summary>
    Private Loading As Boolean
    ''' <summary>
    ''' Timer created by cmdAxis_Click that keeps re-rendering while the axis window is open.
    ''' </summary>
    Private T As Timer
    ''' <summary>
    ''' File name without its extension, shown in the title bar, and emptied by New.
    ''' </summary>
    Private CCName As String

    Public Sub New(Optional ByVal Cmd As String = "")

        ' A command-line file is opened here, before the form's Load event runs and before the
        ' TextChanged handlers below are attached, so filling the boxes from it cannot mark the
        ' case as changed.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ToolTip.Active = True

        'Add any initialization after the InitializeComponent() call

        If Cmd <> "" Then
            cmdLine = Cmd
            mnuOpen_Click(Nothing, Nothing)
        Else
            cmdLine = ""
        End If

        ' Every edit to these five boxes is copied into CC.AllData at once, so CC always matches
        ' the screen when it is serialized.
        AddHandler txtResults.TextChanged, AddressOf Me.SaveData
        AddHandler txtInput.TextChanged, AddressOf Me.SaveData
        AddHandler txt_X.TextChanged, AddressOf Me.SaveData
        AddHandler txt_Y.TextChanged, AddressOf Me.SaveData
        AddHandler txt_z.TextChanged, AddressOf Me.SaveData
    End Sub

    ''' <summary>
    ''' The image comes from the clipboard, not from drawing the window, so the keystroke has to
    ''' finish first (SendWait) and anything the clipboard held before is replaced.
    ''' </summary>
    Public Function GetScreenSnapshot(ByVal activeWindowOnly As Boolean) As Image

        If (activeWindowOnly = True) Then
            ' Alt+Print Screen copies only the active window. The "{PRTSC 2}" form below sends
            ' Print Screen twice.
            SendKeys.SendWait("%{PRTSC}")
        Else
            SendKeys.SendWait("{PRTSC 2}")
        End If
        ' Returns Nothing if the clipboard ends up holding no image.
        Return System.Windows.Forms.Clipboard.GetImage
    End Function

    Private Sub SaveData(ByVal sender As Object, ByVal e As System.EventArgs)

        ' CC.AllData is created before the FileLoading check, so even a change that is ignored
        ' during loading leaves a Data object to write into.
        If CC.AllData Is Nothing Then CC.AllData = New Save_2.Data

        ' While a file is being loaded the boxes are filled from CC, so copying them back would be
        ' pointless and would set FileChange.
        If FileLoading Then Exit Sub

        'Save data to inbox
        CC.AllData.InputText = txtInput.Text
        CC.AllData.OutputText = txtResults.Text
        CC.AllData.Centroid_X = txt_X.Text
        CC.AllData.Centroid_Y = txt_Y.Text
        CC.AllData.Centroid_Z = txt_z.Text
        ' Any of the five boxes changing marks the case unsaved, even if the text ends up the same
        ' as before.
        FileChange = True

    End Sub


    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click

        ' Kept so that a failed load can restore the previous file name, since strFileName is
        ' overwritten before the file is read.
        Dim OldFileName As String = strFileName
        Try

            If cmdLine <> "" Then
                ' A path passed on the command line may arrive wrapped in quotes, for example
                ' "C:\cases\a.melnenix" in quotes becomes C:\cases\a.melnenix. A command-line open
                ' skips the unsaved-changes prompt.
                strFileName = cmdLine.Trim(ControlChars.Quote)
                cmdLine = ""
            Else
                If FileChange = True Then
                    ' Yes saves first and stops if the Save As dialog was cancelled. No falls
                    ' through and discards the changes. Cancel abandons the open.
                    Select Case MsgBox("The current file has not been saved, would you like to save this file?", MsgBoxStyle.YesNoCancel)
                        Case MsgBoxResult.Yes
                            SaveCancelled = False
                            mnuSave_Click(sender, e)
                            If SaveCancelled = True Then Exit Sub
                        Case MsgBoxResult.Cancel
                            Exit Sub
                    End Select
                End If

                Dim dlg As New OpenFileDialog()
                dlg.Filter = "MELNENIX files (*.melnenix)|*.melnenix"
                dlg.FilterIndex = 2
                dlg.RestoreDirectory = True

                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    strFileName = dlg.FileName
                Else
                    ' Nothing was opened, so the current case and its unsaved changes stay.
                    Exit Sub
                End If
            End If

            ' Taken before the Nothing check, and used for the title and CCName only if the file
            ' loads.
            Dim strFileNameNoExt As String = Path.GetFileNameWithoutExtension(strFileName)

            If Not strFileName Is Nothing Then

                Dim fls As New FileStream(strFileName, FileMode.Open)
                Dim bf As New BinaryFormatter
                ' Every type named in the file has to pass SaveFileBinder, otherwise Deserialize
                ' throws and the catch below restores the previous state.
                bf.Binder = New SaveFileBinder
                Dim CCNew As Object

                Try ' deserialize
                    CCNew = bf.Deserialize(fls)
                    ' The root object is matched by its short type name. Only a Save_2 replaces
                    ' CC, and any other root type leaves the current case in place.
                    Select Case CCNew.GetType.Name
                        Case "Save_2"
                            ' Variables are reset before CC is replaced and the boxes are
                            ' refilled.
                            ResetVaribles()

                            CC = CCNew
                            Me.Text = "MELNENIX: " & strFileNameNoExt
                            CCName = strFileNameNoExt

                            ' Raised from here until after the defaults below are set, so the
                            ' TextChanged events of the next five assignments do not reach CC
                            ' through SaveData.
                            FileLoading = True

                            'Load data into inbox
                            txtInput.Text = CC.AllData.InputText
                            txtResults.Text = CC.AllData.OutputText
                            txt_X.Text = CC.AllData.Centroid_X
                            txt_Y.Text = CC.AllData.Centroid_Y
                            txt_z.Text = CC.AllData.Centroid_Z


                            ' A file without GridAxis is treated as an older format. CC becomes a
                            ' fresh Save_2 and keeps only the input and output text from the
                            ' loaded file. The centroid boxes still show the loaded values, but
                            ' the new CC does not hold them until one of those boxes changes.
                            If CC.AllData.GridAxis Is Nothing Then
                                CC = New Save_2
                                If CC.AllData Is Nothing Then CC.AllData = New Save_2.Data
                                'Save data to inbox
                                CC.AllData.InputText = txtInput.Text
                                CC.AllData.OutputText = txtResults.Text
                                MsgBox("Older version of MELNENIX file successfully updated to current version.", MsgBoxStyle.Information)
                            End If

                            ' In VB an Integer compared with Nothing is compared with 0. ARGB 0 is
                            ' fully transparent black, so a zero colour is replaced by opaque
                            ' black (-16777216).
                            If CC.AllData.AxisColor = Nothing Then
                                CC.AllData.AxisColor = System.Drawing.Color.Black.ToArgb
                            End If

                            ' New Single(2) gives three elements, indices 0 to 2, all zero.
                            If CC.AllData.Origin Is Nothing Then CC.AllData.Origin = New Single(2) {}
                            FileLoading = False
                    End Select

                Catch e1 As Exception
                    ' The file is not taken as the current one, later edits are recorded again
                    ' and the error is reported below.
                    strFileName = OldFileName
                    ' Cleared again so that edits after a failed load reach CC.AllData.
                    FileLoading = False
                    fls.Close()
                    ' Rethrown so the outer handler shows the load error. The stream is closed
                    ' first because the outer handler cannot reach it.
                    Throw
                End Try
                fls.Close()
            End If

FinishOpen:
            ' Cleared after every load that gets this far, including the case where the root
            ' object is not a Save_2.
            FileChange = False

            If Device IsNot Nothing Then
                ' The old picture is wiped with the case's background colour before the new
                ' geometry is drawn.
                Device.Clear(ClearFlags.Target Or ClearFlags.ZBuffer, Color.FromArgb(CC.AllData.BackColor), 1.0F, 0)
                Device.Present()
            End If

            ' Parses and draws the input text that was just loaded, exactly as if the user had
            ' clicked Render.
            cmdRender.PerformClick()

        Catch ex As Exception
            ' Catches failures from the dialog, opening the stream, the binder and deserializing
            ' alike, so they all show this one message.
            MsgBox("An error occured trying to load this file." & vbCrLf & _
            "Ensure the file is not write protected.  If you are opening the file from email, open the email first", MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click

        If Not strFileName Is Nothing Then
            Dim bf As New BinaryFormatter
            ' FileMode.Create truncates an existing file, so the whole of CC is written over it.
            Dim fls As New FileStream(strFileName, FileMode.Create)

            bf.Serialize(fls, CC)
            fls.Close()
            FileChange = False
        Else
            ' With no file name yet, saving becomes Save As. If that dialog is cancelled,
            ' SaveCancelled is set for the caller to check.
            mnuSaveAs_Click(sender, e)
        End If

    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click

        If FileChange = True Then
            Select Case MsgBox("The current file has not been saved, would you like to save this file?", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    ' Cleared before saving so that only a cancel during this save can stop the
                    ' new case.
                    SaveCancelled = False
                    mnuSave_Click(sender, e)
                    If SaveCancelled = True Then Exit Sub
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        ' The title, name, text boxes and file path are all reset, so the next Save goes through
        ' Save As.
        Me.Text = "MELNENIX "

        CCName = ""
        txtInput.Text = ""
        txtResults.Text = ""
        strFileName = Nothing
        FileChange = False

        ' Replaces the case outright and always ends with a Data object, so later handlers can
        ' read CC.AllData without a check.
        CC = New Save_2
        If CC.AllData Is Nothing Then CC.AllData = New Save_2.Data

        ResetVaribles()

        ' Called directly rather than through PerformClick. With the input box now empty, this
        ' redraws an empty scene.
        cmdRender_Click(sender, e)

    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

        If FileChange = True Then
            Select Case MsgBox("The current file has not been saved. Would you like to save the current file?", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    SaveCancelled = False

                    mnuSave_Click(sender, e)
                    If SaveCancelled = True Then Exit Sub
                ' No does nothing here, so control reaches End and the unsaved changes are lost.
                Case MsgBoxResult.No

                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select

        End If

        End
    End Sub

    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click

        Dim dlg As New SaveFileDialog
        dlg.Filter = "MELNENIX files (*.melnenix)|*.melnenix"
        dlg.FilterIndex = 2
        dlg.RestoreDirectory = True

        ' A cancelled dialog sets SaveCancelled so that New, Open, Exit or closing can stop as
        ' well.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            strFileName = dlg.FileName
            If Not strFileName Is Nothing Then

                ' Compares the last nine characters, ".MELNENIX", ignoring case. For example,
                ' "case1" becomes "case1.melnenix" and "Case1.MelNenix" is kept as it is.
                If UCase(Strings.Right(strFileName, 9)) <> ".MELNENIX" Then
                    strFileName += ".melnenix"
                End If

                Dim bf As New BinaryFormatter
                Dim fls As New FileStream(strFileName, FileMode.Create)

                bf.Serialize(fls, CC)
                fls.Close()
                Dim strFileNameNoExt As String = Path.GetFileNameWithoutExtension(strFileName)
                ' The title and CCName follow the new name only after the file has been written.
                Me.Text = "MELNENIX: " & strFileNameNoExt
                CCName = strFileNameNoExt

                FileChange = False
            Else
                MsgBox("Error, file not saved")
                FileChange = True
            End If
        Else
            SaveCancelled = True
            Exit Sub
        End If

    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)

        ' Passed as the sender to mnuSave_Click, which does not use it.
        Dim d As Object = Nothing

        If FileChange = True Then
            Select Case MsgBox("The current file has not been saved, would you like to save this file?", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.No

                Case MsgBoxResult.Cancel
                    ' Cancelling the dialog keeps the form open and skips the font cleanup below.
                    e.Cancel = True
                    Exit Sub

                Case MsgBoxResult.Yes
                    SaveCancelled = False
                    mnuSave_Click(d, e)
                    ' A cancelled Save As keeps the case marked unsaved, clears the flag for the
                    ' next attempt, and keeps the form open.
                    If SaveCancelled = True Then
                        FileChange = True
                        SaveCancelled = False
                        e.Cancel = True
                        Exit Sub
                    End If
            End Select
        End If

        ' The font is released only once closing is going ahead. Any error while releasing it is
        ' ignored so that closing can continue.
        If Not Drawfont Is Nothing Then
            Try
                Drawfont.OnLostDevice()
                Drawfont.Dispose()
            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub MELNENIX_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        End
    End Sub

    Private Sub MELNENIX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Left
                ' Arrow keys rotate by SpinRad, which DirectXPicBox_MouseMove sets to 0.04.
                SpinX += SpinRad
            Case Keys.Right
                SpinX -= SpinRad
            Case Keys.Up
                SpinY += SpinRad
            Case Keys.Down
                SpinY -= SpinRad
            Case Keys.Z
                ' Z/X pan sideways and Q/A pan vertically, always in fixed steps of 0.05 whatever
                ' the camera distance.
                LeftRight -= 0.05
            Case Keys.X
                LeftRight += 0.05
            Case Keys.Q
                UpDown -= 0.05
            Case Keys.A
                UpDown += 0.05
            Case Keys.Add
                If e.Shift Then
                    ' Zoom steps scale with CameraDist. With CameraDist = 200, Add zooms in by 10
                    ' and Shift+Add by 2, and Delete zooms back out by the same amounts.
                    Zoom -= (CameraDist / 100)

                Else
                    Zoom -= (CameraDist / 100) * 5
                End If
            Case Keys.Delete
                If e.Shift Then
                    Zoom += (CameraDist / 100)
                Else
                    Zoom += (CameraDist / 100) * 5
                End If
        End Select
        ' Redrawn after every key, including keys that changed nothing.
        Render(DirectXPicBox)

    End Sub

    Private Sub MELNENIX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbInput.Items.Add("Panel")
        cmbInput.Items.Add("Fire")
        cmbInput.Items.Add("Plume")
        cmbInput.Items.Add("Complex Wall")
        cmbInput.Items.Add("Data file")
        ' Setting SelectedIndex raises SelectedIndexChanged, and the flag stops that event from
        ' opening the shape dialog at start-up.
        Loading = True
        cmbInput.SelectedIndex = 0
        Loading = False

        ' Makes sure CC.AllData exists, since a command-line open may have failed or never
        ' happened.
        If CC.AllData Is Nothing Then CC.AllData = New Save_2.Data

        VerticalScrollBar.SmallChange = 1
        VerticalScrollBar.LargeChange = 1
        ' From here to the end of the method a failing line is skipped, so errors in the scroll
        ' bar setup or in the frm_Shape calls go unreported.
        On Error Resume Next
        VerticalScrollBar.Minimum = 1

        ' The shape form's load routine runs once here, and its restore handler is called before
        ' any panel is edited.
        frm_Shape.frm_Shapes_Load()
        frm_Shape.cmdRestore_Click(Me, e)

    End Sub

    Private Sub cmdPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPanel.Click
        With frm_Shape


            ' "Edit" is set by txtInput_SelectionChanged when the selected text parses. A single
            ' panel is then copied into the shape form's fields from P(0).
            If cmdPanel.Text = "Edit" And ComplexWallLoaded = False Then 'This is a panel
                frm_Shape.tabShape.SelectedIndex = 0

                ' The vertices are listed in reverse order when the panel's reverse flag is set,
                ' so the form shows them in the order the user typed. Each z value is negated for
                ' display.
                If P(0).r = False Then
                    .txtP1_X.Text = P(0).x(0)
                    .txtP1_Y.Text = P(0).Y(0)
                    .txtP1_Z.Text = P(0).z(0) * -1
                    .txtP2_X.Text = P(0).x(1)
                    .txtP2_Y.Text = P(0).Y(1)
                    .txtP2_Z.Text = P(0).z(1) * -1
                    .txtP3_X.Text = P(0).x(2)
                    .txtP3_Y.Text = P(0).Y(2)
                    .txtP3_Z.Text = P(0).z(2) * -1
                    .txtP4_X.Text = P(0).x(3)
                    .txtP4_Y.Text = P(0).Y(3)
                    .txtP4_Z.Text = P(0).z(3) * -1
                Else
                    .txtP1_X.Text = P(0).x(3)
                    .txtP1_Y.Text = P(0).Y(3)
                    .txtP1_Z.Text = P(0).z(3) * -1
                    .txtP2_X.Text = P(0).x(2)
                    .txtP2_Y.Text = P(0).Y(2)
                    .txtP2_Z.Text = P(0).z(2) * -1
                    .txtP3_X.Text = P(0).x(1)
                    .txtP3_Y.Text = P(0).Y(1)
                    .txtP3_Z.Text = P(0).z(1) * -1
                    .txtP4_X.Text = P(0).x(0)
                    .txtP4_Y.Text = P(0).Y(0)
                    .txtP4_Z.Text = P(0).z(0) * -1
                End If

                .txtName.Text = P(0).Name
                .txtTemp.Text = P(0).T
                .txtE.Text = P(0).E
                .txtD.Text = P(0).D
                If P(0).Type = PanelInput.PanelType.Emitter Then .RadEmit.Checked = True Else .RadRec.Checked = True
                .chkReverse.Checked = P(0).r
                .chk_FaceAllEmitters.Checked = P(0).FaceEmitter
                .chk_IsSolid.Checked = P(0).IsSolid
            ElseIf cmdPanel.Text = "Edit" And ComplexWallLoaded Then
                ' With a complex wall loaded, Edit opens tab 3, the complex wall tab.
                frm_Shape.tabShape.SelectedIndex = 3
            Else
                ' The combo items are added in tab order (Panel, Fire, Plume, Complex Wall, Data
                ' file), so the selected index is also the tab index.
                frm_Shape.tabShape.SelectedIndex = cmbInput.SelectedIndex

            End If
        End With

        ' Modal: everything below runs only after the shape form is dismissed.
        frm_Shape.ShowDialog()

        frm_Shape.Hide()

        Me.BringToFront()

    End Sub

    Private Sub cmdRender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRender.Click
        ' Rendering switches the box back to the input view, which also narrows grpInbox through
        ' radIn_CheckedChanged.
        If radOut.Checked Then radIn.Checked = True

        ImagePanels.Clear()

        ' If the input text parses, graphics are initialised and drawn. If not, the mode becomes
        ' notRunning and the scene is still redrawn.
        If Load_Data(txtInput.Lines, True, DirectXPicBox) Then
            currentApp = runningMode.Geo_Render
            If Not InitializeGraphics(DirectXPicBox) Then
                MessageBox.Show("Could not initialize Direct3D.  Graphics will not be displayed")
            Else
                Render(DirectXPicBox)
            End If
        Else
            currentApp = runningMode.notRunning
            Render(DirectXPicBox)
        End If

        Me.Cursor = Cursors.Default

        ' Sub-panels are only available after a run, so a plain render turns the option off and
        ' cmdRun_Click turns it back on.
        chk_SubPanels.Enabled = False
        chk_RenderImage.Enabled = True

    End Sub

    Private Sub cmdRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRun.Click

        If radOut.Checked Then radIn.Checked = True
        ImagePanels.Clear()
        ' The run dialog is not opened unless the input text parses.
        If Load_Data(txtInput.Lines, True, DirectXPicBox) = False Then Exit Sub

        Dim F As New frm_Run(Me)
        F.ShowDialog()
        F = Nothing

        chk_SubPanels.Enabled = True


    End Sub

    Private Sub DirectXPicBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DirectXPicBox.MouseMove
        ' Static, so the last pointer position survives between events. The step direction comes
        ' from comparing against it, and each event moves by a fixed amount however far the mouse
        ' moved.
        Static sngX As Single
        Static sngY As Single

        On Error Resume Next

        SpinRad = 0.04
        Dim time As Single
        ' Distance left between the camera and the zoom point, never below 0.
        time = Math.Max(CameraDist - Math.Abs(Zoom) ^ 0.95, 0)
        Dim sngDelta As Single

        'find mvm dist factor
        sngDelta = time ^ 0.5 * (time / 1000)
        If sngDelta < CameraDist / 1000 Then sngDelta = CameraDist / 1000
        If sngDelta < 0.1 Then sngDelta = 0.1

        'rotate xy
        If e.Button = Windows.Forms.MouseButtons.Left And sender.ModifierKeys = Keys.None Then
            If sngY > e.Y Then SpinY += SpinRad
            If sngY < e.Y Then SpinY -= SpinRad
            If sngX > e.X Then SpinX += SpinRad
            If sngX < e.X Then SpinX -= SpinRad
            sngY = e.Y
            sngX = e.X
        End If

        'move lateral
        If e.Button = Windows.Forms.MouseButtons.Left And sender.ModifierKeys = Keys.Shift Then
            If sngX > e.X Then LeftRight -= sngDelta
            If sngX < e.X Then LeftRight += sngDelta
            sngY = e.Y
            sngX = e.X
        End If

        'move xy
        If e.Button = Windows.Forms.MouseButtons.Left And sender.ModifierKeys = Keys.Control Then
            If sngY > e.Y Then Zoom -= sngDelta
            If sngY < e.Y Then Zoom += sngDelta
            If sngX > e.X Then LeftRight -= sngDelta
            If sngX < e.X Then LeftRight += sngDelta

            ' Zoom is pulled back below ten times the camera distance so that Ctrl-dragging cannot
            ' push it without limit.
            If Zoom > CameraDist * 10 Then Zoom = CameraDist * 9.9

            sngY = e.Y
            sngX = e.X
        End If

        'move vertical
        If e.Button = Windows.Forms.MouseButtons.Left And sender.ModifierKeys = Keys.Control + Keys.Shift Then
            If sngY > e.Y Then UpDown -= sngDelta
            If sngY < e.Y Then UpDown += sngDelta
            If sngX > e.X Then LeftRight -= sngDelta
            If sngX < e.X Then LeftRight += sngDelta
            sngY = e.Y
            sngX = e.X
        End If

        ' Alt drags move vertically only.
        If e.Button = Windows.Forms.MouseButtons.Left And sender.ModifierKeys = Keys.Alt Then
            If sngY > e.Y Then UpDown -= sngDelta
            If sngY < e.Y Then UpDown += sngDelta

            sngY = e.Y
            sngX = e.X
        End If

        ' The scene is redrawn on every mouse move, even with no button pressed.
        Render(DirectXPicBox)

    End Sub

    Private Sub radIn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radIn.CheckedChanged

        'Scale grpInbox.Width to reflect DpiX.
        Dim intDpiX As Integer
        Using g As Graphics = Me.CreateGraphics()
            intDpiX = g.DpiX
        End Using
        ' The width is given in inches. At 96 DPI the input view is 2.7083 × 96 = 260 pixels wide,
        ' and the output view below is 8.3333 × 96 = 800 pixels.
        Me.grpInbox.Width = 2.7083333333333335 * intDpiX

    End Sub

    Private Sub radOut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radOut.CheckedChanged

        'Scale grpInbox.Width to reflect DpiX.
        Dim intDpiX As Integer
        Using g As Graphics = Me.CreateGraphics()
            intDpiX = g.DpiX
        End Using
        Me.grpInbox.Width = 8.333333333333334 * intDpiX

    End Sub

    Private Sub txtInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput.KeyDown
        Try
            ' Ctrl+V pastes the clipboard as plain text. If the clipboard holds no text, GetData
            ' returns Nothing, ToString throws, and the catch leaves the box unchanged.
            If e.Modifiers = Keys.Control And e.KeyCode = Keys.V Then
                txtInput.SelectedText = Clipboard.GetDataObject.GetData(DataFormats.Text, True).ToString
                e.Handled = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtInput_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput.SelectionChanged

        'Edit/Insert button is based on a readable data in the selected text box
        If Load_Data(New String() {txtInput.SelectedText}, False, DirectXPicBox) Then
            cmdPanel.Text = "Edit"
        Else
            cmdPanel.Text = "Insert"
        End If

    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click


    End Sub

    Private Sub VerticalScrollBar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles VerticalScrollBar.GotFocus
        ' The scroll range is reset from the case's Separator each time the bar gets focus, with
        ' one position per division. LargeChange is Q_Div/5 rounded to an integer, for example 12
        ' gives 2.
        Q_Div = CC.AllData.Separator
        'Fully scrolled up corresponds to high max value, low min value
        VerticalScrollBar.Maximum = Q_Div
        VerticalScrollBar.Minimum = 1
        VerticalScrollBar.SmallChange = 1
        VerticalScrollBar.LargeChange = Q_Div / 5


    End Sub

    Private Sub VerticalScrollBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles VerticalScrollBar.Scroll
        Try
            Dim MaxVal As Single
            Dim MinVal As Single
            ' Reverses the bar, so the top position (Value = 1) gives Maximum, which is the
            ' highest band.
            Dim MaxVal_Int As Integer = VerticalScrollBar.Maximum - VerticalScrollBar.Value + 1

            Q_Div = CC.AllData.Separator

            ' Each position selects a band of width (Q_Max - Q_Min)/Q_Div centred at Q_Min +
            ' MaxVal_Int/Maximum × range. For example, Q_Min = 0, Q_Max = 100, Q_Div = 10 and
            ' Value = 1 give a centre of 100, so MaxVal = 105 and MinVal = 95.
            MaxVal = Q_Min + MaxVal_Int / VerticalScrollBar.Maximum * (Q_Max - Q_Min) + ((Q_Max - Q_Min) / Q_Div) / 2
            MinVal = Q_Min + MaxVal_Int / VerticalScrollBar.Maximum * (Q_Max - Q_Min) - ((Q_Max - Q_Min) / Q_Div) / 2

            LoadVerts(MaxVal, MinVal)

            Render(DirectXPicBox)

        Catch ex As Exception
            ' Any failure while picking or drawing the band ends up here, and the previous picture
            ' stays on screen.
            MsgBox("Could not render, please re-run this case.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Private Sub frm_melnenixMain_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MaximumSizeChanged

    End Sub

    Private Sub MELNENIX_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Takes the focus back after a move so the form's KeyDown navigation keeps working.
        Me.Focus()
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click

        Try
            Dim r As New Random
            Dim fileName As String
            ' A random number in the temp file name keeps repeated copies from colliding.
            fileName = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, "DirectXImage_" & r.Next & ".png")
            ' The Direct3D back buffer is saved as a PNG first, because the picture is taken from
            ' the file rather than from the device.
            SurfaceLoader.Save(fileName, ImageFileFormat.Png, Device.GetBackBuffer(0, 0, Direct3D.BackBufferType.Mono))
            ' The clipboard gets a copy, so the file is released and can be deleted.
            Using img As Image = Image.FromFile(fileName)
                Clipboard.SetImage(New Bitmap(img))
            End Using
            IO.File.Delete(fileName)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub DirectXPicBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DirectXPicBox.Click
        Render(DirectXPicBox)
    End Sub

    Private Sub txtTemp_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtTemp.MaskInputRejected

    End Sub

    Private Sub txtTemp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemp.TextChanged
        'Exit if no alpha data is loaded
        If CC.AllData Is Nothing Then Exit Sub

        Dim txtIn As MaskedTextBox
        txtIn = sender
        ' The temperature and flux boxes update each other. Only the box the user is typing in
        ' does the converting, which stops the two handlers from calling each other back and
        ' forth.
        If txtIn.Focused = False Then Exit Sub
        Dim s As String = txtIn.Text
        ' Removes the last character, the "K" of the unit suffix, before the value is tested as a
        ' number.
        s = Strings.Left(s, Len(s) - 1)
        If IsNumeric(s) Then
            Dim dblTemp As Single
            dblTemp = s
            Dim dbl_Flux As Single
            ' Net flux is SB × (T^4 − CC.AllData.Temp^4). A temperature at or below
            ' CC.AllData.Temp shows zero instead of a negative flux.
            dbl_Flux = (SB * ((dblTemp ^ 4) - (CC.AllData.Temp ^ 4)))
            If dbl_Flux > 0 Then
                txtRad.Text = Format(dbl_Flux, "00000.00 kW/m2")
            Else
                txtRad.Text = Format(0, "00000.00 kW/m2")
            End If


        Else
            txtRad.Text = Format(0, "00000.00 kW/m2")
        End If

    End Sub

    Private Sub txtRad_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles txtRad.MaskInputRejected

    End Sub

    Private Sub txtRad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRad.TextChanged
        Dim txtIn As MaskedTextBox
        txtIn = sender
        If txtIn.Focused = False Then Exit Sub
        Dim s As String = txtIn.Text
        ' Removes the last five characters, "kW/m2", leaving the number and a space.
        s = Strings.Left(s, Len(s) - 5)
        If IsNumeric(s) Then
            Dim dblFlux As Single
            dblFlux = s
            Dim dbl_Temp As Single
            ' Inverse of the formula in txtTemp_TextChanged: T = ((flux + SB × Temp^4) / SB)^0.25.
            ' A flux of zero gives back CC.AllData.Temp.
            dbl_Temp = ((dblFlux + SB * (CC.AllData.Temp ^ 4)) / SB) ^ 0.25

            txtTemp.Text = Format(dbl_Temp, "00000.00 K")

        Else
            txtTemp.Text = Format(0, "00000.00 K")
        End If

    End Sub

    Private Sub About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles About.Click

        Dim aboutbox As New frm_About
        aboutbox.ShowDialog()
        aboutbox.Close()
        aboutbox = Nothing


    End Sub

    Private Sub UserManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserManual.Click
        Try

            ' Opens the manual path stored in the case with whatever program the system associates
            ' with it. Any failure shows its message.
            System.Diagnostics.Process.Start(CC.AllData.ManualFilePath)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim options As New frm_Options
        options.ShowDialog()
        options = Nothing

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            txtInput.SelectedText = Clipboard.GetDataObject.GetData(DataFormats.Text, True).ToString
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

        Try

            ' Searches every Program Files folder whose name contains OFFICE, including all
            ' subfolders, for Excel.exe. The first match opens the case's Excel file path in
            ' quotes, and the search stops there.
            For Each fileName As String In My.Computer.FileSystem.GetDirectories(My.Computer.FileSystem.SpecialDirectories.ProgramFiles)
                Dim strNewDir As String = UCase(fileName)
                If strNewDir.Contains("OFFICE") Then
                    Dim strFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                    strFiles = My.Computer.FileSystem.GetFiles(strNewDir, FileIO.SearchOption.SearchAllSubDirectories, "Excel.exe")
                    If strFiles.Count > 0 Then
                        System.Diagnostics.Process.Start(strFiles(0), """" & CC.AllData.ExcelFilePath & """")
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception

            MsgBox(ex.Message)

            Exit Sub
        End Try

    End Sub

    Private Sub cmdAxis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAxis.Click

        Dim frm As New frm_ShowAxis
        frm.ShowInTaskbar = False

        frm.Show()
        Dim b As Button = sender

        ' The button stays disabled while the axis window is open. A new timer re-renders every
        ' 500 ms until something enables cmdAxis again, and then the next tick stops it.
        b.Enabled = False
        T = New Timer
        ' The Tick handler takes no parameters, which VB accepts through relaxed delegate
        ' conversion.
        AddHandler T.Tick, AddressOf Me.RenderWhileAxisOpen
        T.Interval = 500
        T.Start()
    End Sub

    Private Sub RenderWhileAxisOpen()

        Render(DirectXPicBox)

        If cmdAxis.Enabled Then
            T.Stop()
        End If


    End Sub

    Private Sub chk_SubPanels_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_SubPanels.CheckedChanged
        Render(DirectXPicBox)
    End Sub

    Private Sub frm_melnenixMain_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        Try

            ' Rebuilds the graphics after every resize so the drawing matches the new box size.
            ' Any error is ignored and the old picture stays.
            InitializeGraphics(frm_MELNENIX.DirectXPicBox)
            Render(DirectXPicBox)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInput.SelectedIndexChanged
        ' Picking an input type opens the shape form at the tab for that type.
        If Loading = False Then cmdPanel_Click(sender, e)
    End Sub

    Private Sub chk_RenderImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_RenderImage.CheckedChanged
        Render(DirectXPicBox)
    End Sub

    Private Sub txt_Entered(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_X.Enter, txt_Y.Enter, txt_z.Enter
        Dim txt As TextBox = sender
        ' Entering a centroid box clears it if it is not numeric, and otherwise selects all of it
        ' so that typing replaces the value.
        If Not IsNumeric(txt.Text) Then
            txt.Text = ""
        Else
            txt.SelectAll()
        End If
    End Sub

    Private Sub cmdShowResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowResults.Click
        ' The same button alternates between showing the results table on top ("Hide") and hiding
        ' it ("Graph").
        If tbl_Results.Visible = False Then
            tbl_Results.Visible = True
            tbl_Results.BringToFront()
            cmdShowResults.Text = "Hide"
        Else
            tbl_Results.Visible = False
            cmdShowResults.Text = "Graph"
        End If
    End Sub

    Private Sub cmd_Plot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Plot.Click
        ' The centroid boxes are passed as raw text. This file does not check them before
        ' plotting.
        Call PlotData(dataViewResults, ChartMELNENIXResults, txt_X.Text, txt_Y.Text, txt_z.Text)
    End Sub
    ''' <summary>
    ''' Lets the file reader build only this program's own classes and the plain values they hold,
    ''' so a file from elsewhere can make no other type while it is read.
    ''' </summary>
    Private Class SaveFileBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' assemblyName is ignored, and the type is looked up by name only: first in the assembly
        ''' that defines Save_2, then through Type.GetType.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim aType As Type = GetType(Save_2).Assembly.GetType(typeName)
            If aType Is Nothing Then aType = Type.GetType(typeName)
            Dim anElement As Type = aType
            ' An array is judged by its element type, so Single() is accepted because Single is
            ' primitive.
            If anElement IsNot Nothing AndAlso anElement.IsArray Then anElement = anElement.GetElementType
            ' A type that cannot be found, or any other type such as a generic collection, throws
            ' here. That aborts Deserialize, and mnuOpen_Click reports the failure.
            If anElement IsNot Nothing AndAlso (anElement.Assembly Is GetType(Save_2).Assembly Or anElement.IsPrimitive Or anElement Is GetType(String)) Then Return aType
            Throw New System.Runtime.Serialization.SerializationException("Not a MELNENIX file: " & typeName)
        End Function
    End Class
End Class
