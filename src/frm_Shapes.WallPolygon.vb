' Lets the user edit a polygon as x,y points in metres in the dataPoints grid and draws it over a
' background image in a zoomable, scrollable picture box. DrawPolygon maps each numeric row to
' pixels through PixelsPerm and the two offset boxes, then through zoom and scroll. The mouse
' handlers run that mapping backwards to show the cursor position, pick the node within half a
' metre, and drag it by writing back into the grid. The picked node's context menu inserts a
' midpoint before it or deletes it. Shared state: NodeIndex (1-based, 0 for none), PixelsPerm, and
' SettingScale for the two-click scale tool.
Imports System.Drawing.Drawing2D

Partial Public Class frm_Shapes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one panel's geometry and properties; which fields apply depends on PanelType, as the
    ''' field comments note.
    ''' </summary>
    Public Class NewPanels
        Public Type As Boolean
        Public PanelType As SurfaceType  '0 - Wall, 1- Fire, 2- Plume, 3 - Complex wall, 4 - Data
        ''' <summary>
        ''' VB array bounds are upper bounds, so each coordinate array has five elements, indices 0
        ''' to 4.
        ''' </summary>
        Public X(4), Y(4), Z(4) As Single
        Public T As Single  'temperature
        Public E As Single  'emissivity
        Public Trans As Single   ' transmissivity
        Public Name As String ' Name
        Public D As Integer   'divider
        Public r As Boolean  ' reverse
        Public FaceEmitter As Boolean  'Face Emitter  - used for wall only
        Public IsSolid As Boolean 'Solid or not - used for wall only
        Public L As Single  'length - used  for plume only
        Public dia_1 As Single  'diameter - -used for fire only
        Public dia_2 As Single  'diameter - -used for plume only
        Public A_1 As Single  'area - used for fire only
        Public A_2 As Single  'area -  used for fire only
        Public Nu_P As Integer  'Number of panels - used for fire and plume
        Public ComplexWall As New ComplexWall    ' used for complex wall only
    End Class
    ''' <summary>
    ''' Values match the numbering noted on NewPanels.PanelType.
    ''' </summary>
    Public Enum SurfaceType
        Wall = 0
        Fire = 1
        Plume = 2
        Complex_Wall = 3
        Data = 4
    End Enum

    Public Sub DrawPolygon() Handles numOffsetY.ValueChanged, numOffsetX.ValueChanged, aZoomPicBox.Scroll
        Try
            aZoomPicBox.Refresh()
            ' The pen and node sizes are in world units and the transform scales them by zoom. At
            ' zoom 2 the width is 2.5 units, which draws 5 pixels wide. Above zoom 5 the one-unit
            ' floor takes over and the marks grow with zoom.
            Dim NodesPen As Pen = New Pen(Color.Red, Math.Max(5.0F / aZoomPicBox.zoom, 1.0F))
            Dim LinesPen As Pen = New Pen(Color.Blue, Math.Max(5.0F / aZoomPicBox.zoom, 1.0F))
            Dim RectanglePen As Pen = New Pen(Color.Red, 2.0F)
            Dim MissCorrectNodesPen As Pen = New Pen(Color.DarkGoldenrod, Math.Max(5.0F / aZoomPicBox.zoom, 1.0F))

            ' The image is loaded once and kept in AreaImage. If the path does not exist, the box
            ' is just cleared to white.
            If AreaImage Is Nothing Then
                If My.Computer.FileSystem.FileExists(cmb_FileLocation.Text) Then
                    AreaImage = Image.FromFile(cmb_FileLocation.Text)
                End If
            End If

            If AreaImage IsNot Nothing Then
                If aZoomPicBox.Image Is Nothing Then
                    aZoomPicBox.Image = AreaImage
                End If
            Else
                Using aGraphics As Graphics = aZoomPicBox.CreateGraphics
                    aGraphics.Clear(Color.White)
                End Using
            End If

            'Try to draw your stuff
            Dim g As Graphics = aZoomPicBox.CreateGraphics()

            Dim Points As New List(Of PointF)
            For Each row As DataRow In dataPoints.DataSource.Rows
                ' A row is skipped unless both cells are numeric, so half-filled rows don't break
                ' the polyline.
                If row(0) IsNot Nothing AndAlso IsNumeric(row(0)) AndAlso row(1) IsNot Nothing AndAlso IsNumeric(row(1)) Then
                    Points.Add(New PointF(CType(row(0), Single), CType(row(1), Single)))
                End If
            Next

            Dim OffsetedPoints As New List(Of PointF)
            For Each aPoint As PointF In Points
                Dim NewPoint As New PointF
                ' Metres become pixels and y is negated because screen y grows downward. Example:
                ' offsets (50, 400), PixelsPerm 100, point (2, 1.5) gives pixel (250, 250).
                NewPoint.X = (CSng(numOffsetX.Value) + (aPoint.X * PixelsPerm))
                NewPoint.Y = (CSng(numOffsetY.Value) + (-aPoint.Y * PixelsPerm))
                OffsetedPoints.Add(NewPoint)
            Next

            With Me.aZoomPicBox
                Dim mx As New Drawing2D.Matrix(._zoom, 0, 0, ._zoom, 0, 0)
                ' Translate prepends by default, so the shift is applied before scaling. Dividing
                ' the scroll position by zoom therefore moves the drawing by exactly the scroll
                ' amount in screen pixels.
                mx.Translate(.AutoScrollPosition.X / ._zoom, .AutoScrollPosition.Y / ._zoom)
                g.Transform = mx
                g.InterpolationMode = InterpolationMode.High
            End With
            ' DrawLines needs at least two points. It does not join the last point back to the
            ' first.
            If Points.Count > 1 Then
                g.DrawLines(LinesPen, OffsetedPoints.ToArray)
            End If

            Dim NodeCount As Integer = 1
            For Each aPoint As PointF In OffsetedPoints
                ' PointF.IsEmpty is true only at pixel (0,0); such a point gets no marker and is
                ' not counted.
                If Not aPoint.IsEmpty Then
                    Dim aRect As New Rectangle(aPoint.X - (Math.Max(5.0F / aZoomPicBox.zoom, 1.0F) / 2),
                                               aPoint.Y - (Math.Max(5.0F / aZoomPicBox.zoom, 1.0F) / 2),
                                               Math.Max(5.0F / aZoomPicBox.zoom, 1.0F),
                                               Math.Max(5.0F / aZoomPicBox.zoom, 1.0F))
                    ' NodeCount is 1-based like NodeIndex. With NodeIndex 0 (nothing picked),
                    ' every marker is drawn goldenrod.
                    If NodeCount = NodeIndex Then
                        g.DrawRectangle(NodesPen, aRect)
                    Else
                        g.DrawRectangle(MissCorrectNodesPen, aRect)
                    End If
                    NodeCount += 1
                End If
            Next
            g.Dispose()
            LinesPen.Dispose()
            NodesPen.Dispose()
            RectanglePen.Dispose()
            MissCorrectNodesPen.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dataPoints_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataPoints.CellEndEdit
        DrawPolygon()
    End Sub

    Private Sub dataPoints_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataPoints.CellValueChanged
        If Loading Then Exit Sub
        DrawPolygon()
    End Sub

    Public Sub AddPointBefore(sender As Object, e As System.EventArgs)
        Dim data As DataTable = CType(dataPoints.DataSource, DataTable)
        Try
            Dim rows As DataRowCollection = data.Rows
            ' TotalRows is the number of the node before the picked one; 0 means the first node is
            ' picked.
            Dim TotalRows As Integer = NodeIndex - 1
            Dim NewRow As DataRow = data.NewRow()
            Select Case TotalRows
                Case 0
                    ' For the first node, the new point is the midpoint toward the table's last
                    ' row. Example: (0,0) and (2,3) give (1, 1.5).
                    Dim FirstRow As DataRow = data.Rows(NodeRow(1))
                    Dim LastRow As DataRow = data.Rows(data.Rows.Count - 1)
                    For colID As Integer = 0 To 1
                        NewRow(colID) = Format(FirstRow(colID) + ((LastRow(colID) - FirstRow(colID)) / 2), "0.##")
                    Next
                Case Else
                    Dim CurrentRow As DataRow = data.Rows(NodeRow(TotalRows))
                    Dim NextRow As DataRow = data.Rows(NodeRow(NodeIndex))
                    For colID As Integer = 0 To 1
                        NewRow(colID) = Format(CurrentRow(colID) + ((NextRow(colID) - CurrentRow(colID)) / 2), "0.##")
                    Next
            End Select
            ' Inserting at the picked node's grid row places the new point just before it in the
            ' polygon order.
            data.Rows.InsertAt(NewRow, NodeRow(NodeIndex))
            rows = Nothing

            DrawPolygon()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub DeletePoint(sender As Object, e As System.EventArgs)
        Dim data As DataTable = CType(dataPoints.DataSource, DataTable)
        ' Removes the grid row of the selected node.
        data.Rows.RemoveAt(NodeRow(NodeIndex))
        DrawPolygon()
    End Sub

    Private Sub cmd_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_add.Click
        Try
            ' The first add creates a table with Single columns x and y, which DrawPolygon reads
            ' as columns 0 and 1.
            If dataPoints.DataSource Is Nothing Then
                Dim newData As New DataTable
                newData.Columns.Add("x", Type.GetType("System.Single"))
                newData.Columns.Add("y", Type.GetType("System.Single"))
                dataPoints.DataSource = newData
            End If

            Dim data As DataTable = CType(dataPoints.DataSource, DataTable)
            Dim NewRow As DataRow = data.NewRow()
            If dataPoints.CurrentRow IsNot Nothing Then
                ' The new blank row goes above the current row. It is ignored by drawing and node
                ' counting until both cells hold numbers.
                data.Rows.InsertAt(NewRow, dataPoints.CurrentRow.Index)
            Else
                data.Rows.InsertAt(NewRow, 0)
            End If

            DrawPolygon()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Try
            ' With no current row this throws, and the catch swallows it.
            dataPoints.Rows.RemoveAt(dataPoints.CurrentRow.Index)
            DrawPolygon()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PicArea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles aZoomPicBox.Click
        ' Static keeps both picked points between the two separate clicks.
        Static Pt(1) As Point
        Select Case SettingScale
            Case 0
                Exit Sub
            Case 1
                Pt(0) = Control.MousePosition
                MsgBox("Now select second point", MsgBoxStyle.OkOnly)
                SettingScale = 2
            Case 2
                Pt(1) = Control.MousePosition
                ' Both points are in screen pixels, so the distance includes zoom and is divided
                ' by it below. Example: 300 px apart at zoom 2 for 1.5 m gives 300 / (1.5 × 2) =
                ' 100 pix/m.
                Dim PixelDist As Single = CType(Math.Pow((Pt(1).X - Pt(0).X) ^ 2 + (Pt(1).Y - Pt(0).Y) ^ 2, 0.5), Single)
                Dim InputDist As String
                InputDist = InputBox("Enter the distance between the two points (m)", "Scale calculator", "", -1, -1)
                If IsNumeric(InputDist) AndAlso CType(InputDist, Double) <> 0 Then
                    PixelsPerm = CType(PixelDist / (CType(InputDist, Double) * aZoomPicBox.zoom), Single)
                Else
                    ' Any non-numeric or zero entry falls back to 100 pix/m.
                    PixelsPerm = 100
                End If
                labScale.Text = "Scale (pix/m): " & Format(PixelsPerm, "0.##pix/m")
                SettingScale = 0
                Cursor.Current = Cursors.Default
                ' Re-enables the controls that cmdSetScale_Click disabled, ending the scale mode.
                For Each anobject As System.Windows.Forms.Control In Controls
                    anobject.Enabled = True
                Next
                DrawPolygon()
        End Select
    End Sub

    Private Sub cmdSetScale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetScale.Click
        SettingScale = 1
        ' Disables the form's top-level controls so that only picture-box clicks can proceed.
        For Each anobject As System.Windows.Forms.Control In Controls
            anobject.Enabled = False
        Next
        ' A disabled container disables its children, so every ancestor of the picture box is
        ' switched back on.
        aZoomPicBox.Parent.Enabled = True
        aZoomPicBox.Parent.Parent.Enabled = True
        aZoomPicBox.Parent.Parent.Parent.Enabled = True
        PanPicture.Enabled = True
        aZoomPicBox.Enabled = True
        MsgBox("Select the first point", MsgBoxStyle.Information)
        Cursor.Current = Cursors.Cross
    End Sub

    Private Sub cmd_DeleteBlockageClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_deleteBlockage.Click
        Dim indx As Integer = lst_ZoneBlockages.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected.
        If indx > -1 Then
            lst_ZoneBlockages.Items.RemoveAt(indx)
        End If
    End Sub

    Private Sub PicArea_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles aZoomPicBox.MouseClick
        CheckMouseOverNode()
    End Sub

    Private Sub PicArea_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles aZoomPicBox.MouseDown
        ' Picking on MouseDown sets NodeIndex before a drag starts, so MouseMove knows which node
        ' to move.
        CheckMouseOverNode()
    End Sub

    Private Sub PicArea_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles aZoomPicBox.MouseMove
        Dim thepbox As ZoomPicBox = DirectCast(sender, ZoomPicBox)
        Dim x, y As Single

        Dim MPt(0) As System.Drawing.PointF
        x = aZoomPicBox.PointToClient(MousePosition).X
        y = aZoomPicBox.PointToClient(MousePosition).Y
        MPt(0).X = x
        MPt(0).Y = y

        ' This is the inverse of DrawPolygon's transform: undo the scroll, then divide out the
        ' zoom.
        Dim invtransform As New Matrix()
        invtransform.Translate(-(aZoomPicBox.AutoScrollPosition.X * 1) / aZoomPicBox._zoom, -(aZoomPicBox.AutoScrollPosition.Y * 1) / aZoomPicBox._zoom)
        invtransform.Multiply(New Matrix(1.0F / aZoomPicBox._zoom, 0, 0, 1.0F / aZoomPicBox._zoom, 0, 0))
        invtransform.TransformPoints(MPt)

        ' Pixels back to metres. x comes out negated because the offset is subtracted, hence the
        ' -x shown and stored. Example: offset 50, pixel 250, 100 pix/m gives x = -2, displayed as
        ' 2.
        x = (CSng(numOffsetX.Value) - MPt(0).X) / PixelsPerm
        y = (CSng(numOffsetY.Value) - MPt(0).Y) / PixelsPerm

        txtX.Text = Format(-x, "#.##")
        txtY.Text = Format(y, "#.##")

        Try
            ' Nodes are dragged only while the left button is held and a node is picked.
            If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Try
            If NodeIndex <> 0 Then
                Dim val1 As String = Format(-x, "#.##")
                ' The "#.##" format turns zero into an empty string, so 0 is substituted.
                If val1 = "" Then val1 = 0
                Dim val2 As String = Format(y, "#.##")
                If val2 = "" Then val2 = 0
                ' Writing the cells raises CellValueChanged, which redraws unless Loading is set.
                dataPoints.Rows(NodeRow(NodeIndex)).Cells(0).Value = val1
                dataPoints.Rows(NodeRow(NodeIndex)).Cells(1).Value = val2
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CheckMouseOverNode()
        Dim PrevVrtType As Integer = 0, x, y As Integer
        ' Resets the selection and the menu first, so a click away from every node deselects.
        NodeIndex = 0
        Dim MPt(0) As System.Drawing.PointF

        x = aZoomPicBox.PointToClient(MousePosition).X
        y = aZoomPicBox.PointToClient(MousePosition).Y
        MPt(0).X = x
        MPt(0).Y = y

        Dim invtransform As New Matrix()
        invtransform.Translate(-(aZoomPicBox.AutoScrollPosition.X * 1) / aZoomPicBox._zoom, -(aZoomPicBox.AutoScrollPosition.Y * 1) / aZoomPicBox._zoom)
        invtransform.Multiply(New Matrix(1.0F / aZoomPicBox._zoom, 0, 0, 1.0F / aZoomPicBox._zoom, 0, 0))
        invtransform.TransformPoints(MPt)

        x = (CSng(numOffsetX.Value) - MPt(0).X) / PixelsPerm
        y = (CSng(numOffsetY.Value) - MPt(0).Y) / PixelsPerm

        ' A node matches when the cursor is within half a metre of it on both axes.
        Dim tol As Single = 1 / 2
        aZoomPicBox.ContextMenuStrip = Nothing

        For Each NewRow As DataGridViewRow In dataPoints.Rows
            If NewRow.Cells(0).Value IsNot Nothing Then
                If IsNumeric(NewRow.Cells(0).Value) Then
                    If NewRow.Cells(1).Value IsNot Nothing Then
                        If IsNumeric(NewRow.Cells(1).Value) Then
                            ' Counts numeric rows the same way NodeRow does, so NodeIndex maps
                            ' back to this grid row.
                            PrevVrtType += 1
                            If (-x >= NewRow.Cells(0).Value - tol And -x <= NewRow.Cells(0).Value + tol) _
                             AndAlso (y >= NewRow.Cells(1).Value - tol And y <= NewRow.Cells(1).Value + tol) Then

                                ' The first node within tolerance wins. The menu is attached only
                                ' while a node is picked, and the redraw highlights it.
                                NodeIndex = PrevVrtType
                                aZoomPicBox.ContextMenuStrip = Menu
                                DrawPolygon()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The grid row of the aNode-th node, counted as NodeIndex counts, so blank or non-numeric rows
    ''' above it are skipped.
    ''' </summary>
    Private Function NodeRow(ByVal aNode As Integer) As Integer
        Dim PrevVrtType As Integer = 0
        For Each aRow As DataGridViewRow In dataPoints.Rows
            ' Rows count only when both cells are numeric; the aNode-th such row's index is
            ' returned.
            If IsNumeric(aRow.Cells(0).Value) AndAlso IsNumeric(aRow.Cells(1).Value) Then PrevVrtType += 1
            If PrevVrtType = aNode Then Return aRow.Index
        Next
        ' If there are fewer numeric rows than aNode, it falls back to the index the node would
        ' have with no skipped rows.
        Return aNode - 1
    End Function

    Private Sub tabShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabShape.SelectedIndexChanged


        Dim ParentTab As TabControl = DirectCast(sender, TabControl)

        ' The Complex Wall tab needs a larger form; any other tab uses the compact size.
        If ParentTab.SelectedTab.Text = "Complex Wall" Then
            Me.Size = New Size(822, 800)
        Else
            Me.Size = New Size(412, 435)
        End If


    End Sub

    Private Sub frm_Shapes_Load1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing first stops a repeated Load from adding duplicate menu items.
        Menu.Items.Clear()
        Menu.Items.Add("Add (before)", Nothing, AddressOf AddPointBefore)
        Menu.Items.Add("Delete", Nothing, AddressOf DeletePoint)
        If tabShape.SelectedTab.Text = "Complex Wall" Then
            Me.Size = New Size(822, 800)
        Else
            Me.Size = New Size(412, 510)
        End If
    End Sub

    Private Sub chk_FaceAllEmitters_CheckedChanged(sender As Object, e As EventArgs) Handles chk_FaceAllEmitters.CheckedChanged
        Dim Cbox As CheckBox = DirectCast(sender, CheckBox)

        Label_FaceEmitter.Visible = Cbox.Checked
        If Cbox.Checked Then
            ' Face-all-emitters and reverse are kept exclusive: checking this box clears
            ' chkReverse.
            chkReverse.Checked = Not Cbox.Checked
        End If
    End Sub

    Private Sub RadRec_CheckedChanged(sender As Object, e As EventArgs) Handles RadRec.CheckedChanged
        Dim RadBut As RadioButton = DirectCast(sender, RadioButton)
        ' Face-all-emitters is only available while RadRec is chosen. Its label follows the radio
        ' button only when the box is checked.
        chk_FaceAllEmitters.Enabled = RadBut.Checked
        If chk_FaceAllEmitters.Checked Then
            Label_FaceEmitter.Visible = RadBut.Checked
        End If

    End Sub

    Private Sub chk_IsSolid_CheckedChanged(sender As Object, e As EventArgs) Handles chk_IsSolid.CheckedChanged
    End Sub

    Private Sub txtCW_Z1_TextChanged(sender As Object, e As EventArgs) Handles txtCW_Z1.TextChanged
    End Sub
End Class
