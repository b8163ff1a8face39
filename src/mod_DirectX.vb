' Builds and draws a Direct3D view of the panel geometry, a per-cell Q field and optional textured
' image panels, keeping all buffers, vertex arrays and scene bounds in module-level state.
' InitializeGraphics creates the device and then calls OnCreateDevice and OnResetDevice.
' OnCreateDevice fills up to three vertex buffers. OnResetDevice sets render states, the box mesh
' and the scene bounds. That order matters because the bounds are scanned from SolidVerts, which
' only the solid-buffer fill assigns. Render draws one frame: lights, matrices and images, then
' either the solid panels or the Q-coloured mesh with cell lines and legend (chosen by
' currentApp), and finally the grid axes. rgbVert turns Q values into colours, and LoadVerts
' rewrites the Q mesh buffer to blacken vertices inside a band.
Option Explicit On

Imports System.Math
Imports Microsoft.DirectX.Direct3D
Imports Microsoft.DirectX
Imports System.Drawing.Text

Module mod_DirectX
    Private XYZref()() As Double
    ''' <summary>
    ''' Replaced by InitializeGraphics and reassigned from the sender in OnResetDevice; Render
    ''' returns at once while it is Nothing.
    ''' </summary>
    Public Device As Device = Nothing
    ''' <summary>
    ''' Solid panel triangles, sized at six vertices per index up to UBound(P) and held in
    ''' Pool.Default, so the device owns the memory.
    ''' </summary>
    Public vertexBuffer As VertexBuffer = Nothing
    Public vertexRadBuffer As VertexBuffer = Nothing
    Public vertexImageBuffer As VertexBuffer = Nothing

    ''' <summary>
    ''' Reused by every InitializeGraphics call, so the windowed, discard and depth settings are
    ''' rewritten onto the same object each time.
    ''' </summary>
    Private presentParams As New PresentParameters
    ''' <summary>
    ''' Array returned by locking vertexBuffer; it is kept after Unlock and scanned by
    ''' InitializeAxisLookAt, Translate and CamPos to get the scene's bounding box.
    ''' </summary>
    Private SolidVerts() As CustomVertex.PositionNormalColored
    ''' <summary>
    ''' Q-coloured mesh with six slots per subpanel; LoadVerts copies it into the buffer, so it
    ''' stays the unhighlighted reference copy.
    ''' </summary>
    Private RadVertsAll() As CustomVertex.PositionColored
    Private RadVertsHighlight() As CustomVertex.PositionColored
    Private ImageVerts() As CustomVertex.PositionTextured
    ''' <summary>
    ''' Q value per vertex slot, indexed the same way as RadVertsAll, filled through the shared
    ''' Vbuff counter by CreateVertex and the copy steps in OnCreateRadVertexBuffer.
    ''' </summary>
    Private QPanelBuff() As Single
    ''' <summary>
    ''' Unit box; DrawAxis scales it into each thin grid bar.
    ''' </summary>
    Private Axis As Mesh = Nothing
    Public Drawfont As Microsoft.DirectX.Direct3D.Font
    Private frac As Double
    Private frac_R As Double
    ''' <summary>
    ''' Kept at module level, so a ColorBar value other than 0, 1 or 2 leaves the previous call's
    ''' channels in place.
    ''' </summary>
    Private frac_G As Double
    Private frac_B As Double
    Private AxisLimit As Point
    Private Camera As Point
    Private LookAt_ As Point
    ''' <summary>
    ''' Bounding box of SolidVerts, set by InitializeAxisLookAt and read by DrawAxis for the grid
    ''' extent.
    ''' </summary>
    Public XYZmax(2) As Single
    Public XYZmin(2) As Single
    Private OffsetCamera As Single
    Private SurfaceImage As Direct3D.Surface
    Private SpriteImage As Direct3D.Sprite
    Private TextureImage As Direct3D.Texture

    ''' <summary>
    ''' In LookAt_ and AxisLimit, Mid holds the negated centre of the range rather than the centre
    ''' itself.
    ''' </summary>
    Private Structure MinMidMax
        Public min As Single
        Public Mid As Single
        Public max As Single
    End Structure

    ''' <summary>
    ''' Inside this module the name Point means this structure, not System.Drawing.Point.
    ''' </summary>
    Private Structure Point
        Public X As MinMidMax
        Public Y As MinMidMax
        Public Z As MinMidMax
    End Structure

    ''' <summary>
    ''' Marks which edge or corner of the subpanel grid a cell lies on, so SetAverageQ knows which
    ''' neighbours are absent; interior cells need no value.
    ''' </summary>
    Private Enum CellTypeQ
        BottomLeft = 0
        FirstColumn = 1
        TopLeft = 2
        BottomRow = 3
        TopRow = 4
        BottomRight = 5
        LastColumn = 6
        TopRight = 7
    End Enum

    '***************************************************
    'Initialized the DirectX drawing
    '***************************************************
    Public Function InitializeGraphics(ByVal PicBox As System.Windows.Forms.PictureBox) As Boolean
        ' Returns False after showing the DirectX error, so callers can tell whether Device is
        ' usable.
        Try
            presentParams.Windowed = True
            presentParams.SwapEffect = SwapEffect.Discard
            ' The depth buffer is cleared together with the target at the start of each Render.
            presentParams.EnableAutoDepthStencil = True
            presentParams.AutoDepthStencilFormat = DepthFormat.D16

            ' The old device is released before a new one is bound to the same picture box.
            If Not (Device Is Nothing) Then
                Call Device.Dispose()
            End If

            ' Can't use D3DCREATE_MIXED_VERTEXPROCESSING 
            ' because it clears the FPU.

            Dim AdapterNum As Int32 = 0
            Dim DevType As DeviceType = DeviceType.Hardware
            Dim DevCreateFlags As CreateFlags = CreateFlags.SoftwareVertexProcessing
            Dim PresentParamsArray() As PresentParameters = {presentParams}
            Device = New Device(AdapterNum, DevType, _
                    PicBox, DevCreateFlags, _
                    PresentParamsArray)

            ' The font is tied to the device it is created with, so it is rebuilt with each new
            ' device.
            Drawfont = New Microsoft.DirectX.Direct3D.Font(Device, New Drawing.Font("Arial", 14, Drawing.FontStyle.Regular))
            ' Called by hand with the new device as sender. OnCreateDevice must run first, because
            ' OnResetDevice ends with InitializeAxisLookAt, which scans the SolidVerts array that
            ' the solid-buffer fill assigns.
            Call OnCreateDevice(Device, Nothing)
            Call OnResetDevice(Device, Nothing)


            Return True
        Catch DxEx As DirectXException
            ' Both the message and the DirectX error string are shown before reporting failure.
            MsgBox(DxEx.Message)
            MsgBox(DxEx.ErrorString)
            Return False
        End Try
    End Function

    '***************************************************
    'creates the vertex buffers
    '***************************************************
    Public Sub OnCreateDevice(ByVal sender As Object, ByVal e As EventArgs)
        ' Builds each vertex buffer only when its data exists. Each old buffer is disposed before
        ' it is replaced, and each new buffer is filled immediately by its loader. Any exception
        ' is shown in a message box and the remaining buffers are left as they were.
        Try
            Dim dev As Device = sender


            If Not (P Is Nothing) Then
                ' UBound(P) > 0 needs at least indices 0 and 1; the buffer gets UBound(P) * 6
                ' vertices, two triangles of three per entry.
                If UBound(P) > 0 Then
                    If Not (vertexBuffer Is Nothing) Then
                        vertexBuffer.Dispose()
                    End If

                    vertexBuffer = New VertexBuffer( _
                           GetType(CustomVertex.PositionNormalColored), _
                           UBound(P) * 2 * 3, dev, _
                           Usage.WriteOnly, _
                           CustomVertex.PositionNormalColored.Format, _
                           Pool.Default)

                    ' Pool.Default buffers are lost when the device resets; the Created handler
                    ' refills the buffer when Managed DirectX recreates it, and the direct call
                    ' fills it now.
                    AddHandler vertexBuffer.Created, AddressOf OnCreateSolidVertexBuffer
                    Call OnCreateSolidVertexBuffer(vertexBuffer, Nothing)
                End If

                ' Image and Q buffers are only considered when P is not Nothing, because both
                ' checks sit inside that test.
                If ImagePanels.Count > 0 Then
                    If Not (vertexImageBuffer Is Nothing) Then
                        vertexImageBuffer.Dispose()
                    End If

                    ' Six textured vertices per image panel, matching the six slots
                    ' OnCreateImageVertexBuffer writes for each one.
                    vertexImageBuffer = New VertexBuffer( _
                           GetType(CustomVertex.PositionTextured), _
                           ImagePanels.Count * 2 * 3, dev, _
                           Usage.WriteOnly, _
                           CustomVertex.PositionTextured.Format, _
                           Pool.Default)

                    AddHandler vertexImageBuffer.Created, AddressOf OnCreateImageVertexBuffer
                    Call OnCreateImageVertexBuffer(vertexImageBuffer, Nothing)

                End If

                If A_data.NumRP + A_data.NumEP > 0 Then
                    If Not (vertexRadBuffer Is Nothing) Then
                        vertexRadBuffer.Dispose()
                    End If

                    ' Sized TotalPanels * 6 to match the six slots OnCreateRadVertexBuffer writes
                    ' for each subpanel.
                    vertexRadBuffer = New VertexBuffer( _
                           GetType(CustomVertex.PositionColored), _
                           A_data.TotalPanels * 6, dev, _
                           Usage.WriteOnly, _
                           CustomVertex.PositionColored.Format, _
                           Pool.Default)

                    ' VB's relaxed delegate conversion lets the parameterless
                    ' OnCreateRadVertexBuffer serve as a Created handler; it reads vertexRadBuffer
                    ' from the field, so the field must be assigned first.
                    AddHandler vertexRadBuffer.Created, AddressOf OnCreateRadVertexBuffer
                    Call OnCreateRadVertexBuffer()

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '***************************************************
    'Sets up the device object
    '***************************************************
    Public Sub OnResetDevice(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The sender becomes the module's Device, so this also works when called as a reset
            ' handler.
            Device = sender
            ' With culling off, both faces of every panel are drawn whatever the winding of its
            ' vertices.
            Device.RenderState.CullMode = Direct3D.Cull.None

            Device.RenderState.Lighting = True

            If Axis IsNot Nothing Then Axis.Dispose()
            ' A 1x1x1 box; DrawAxis scales it per grid line instead of building line geometry.
            Axis = Mesh.Box(Device, 1, 1, 1)

            ' Recomputes XYZmax, XYZmin and the look-at centres from SolidVerts; it throws if
            ' SolidVerts is still Nothing, and the empty Catch then swallows the error.
            Call InitializeAxisLookAt()

        Catch ex As Exception
        End Try
    End Sub

    '***************************************************
    'Sets up the lights
    '***************************************************
    Private Sub SetupLights()
        ' One white directional light along +Z plus white ambient, reapplied at the start of every
        ' frame by Render.
        Device.Lights(0).Type = LightType.Directional
        Device.Lights(0).Diffuse = Drawing.Color.White
        Device.Lights(0).Direction = New Vector3(0, 0, 1)
        Device.Lights(0).Enabled = True
        Device.RenderState.Ambient = Drawing.Color.White
    End Sub

    '***************************************************
    'Load the verticies
    '***************************************************
    Public Sub OnCreateImageVertexBuffer(ByVal sender As Object, ByVal [event] As EventArgs)
        ' This Int32 counter hides the outer Panels collection within this method; it counts
        ' vertex slots, advancing by six per image.
        Dim Panels As Int32 = 0
        Dim vb As VertexBuffer = sender


        ' Writes into the locked array reach the buffer on Unlock at the end.
        ImageVerts = CType(vb.Lock(0, 0), CustomVertex.PositionTextured())


        For Each PanelImage As frm_Shapes.NewPanels In ImagePanels
            Try
                ' The file is opened only to read its pixel size and is disposed before the
                ' texture loader reads it again.
                Dim image As Drawing.Image = Drawing.Image.FromFile(PanelImage.ComplexWall.PicturePath)

                ' Pixels divided by Scale give world units: a 400x200 image at Scale 10 spans 40
                ' by 20.
                Dim ImageWidth As Single = image.Width / PanelImage.ComplexWall.Scale
                Dim ImageHeight As Single = image.Height / PanelImage.ComplexWall.Scale
                image.Dispose()

                Dim PanelZ As Single = PanelImage.Z(1) * -1
                Dim PanelX As Single = ((PanelImage.ComplexWall.OffsetX) * -1) / PanelImage.ComplexWall.Scale
                ' The panel's bottom edge sits one image height below the Y offset: height 20 with
                ' OffsetY 30 and Scale 10 gives -20 + 3 = -17, so the quad spans Y -17 to 3.
                Dim PanelY As Single = ((ImageHeight) * -1) + PanelImage.ComplexWall.OffsetY / PanelImage.ComplexWall.Scale

                '0----------------------------------------
                'add to the verticies array
                ImageVerts(Panels + 0) = CreateImageVertex(PanelX, PanelY, PanelZ, 0, 1)
                ' Texture v is 0 at the top edge and 1 at the bottom, so the image is not drawn
                ' upside down; the two triangles are corners (0,1,2) and (0,2,3) of the quad.
                ImageVerts(Panels + 1) = CreateImageVertex(PanelX, PanelY + ImageHeight, PanelZ, 0, 0)
                ImageVerts(Panels + 2) = CreateImageVertex(PanelX + ImageWidth, PanelY + ImageHeight, PanelZ, 1, 0)

                ImageVerts(Panels + 3) = CreateImageVertex(PanelX, PanelY, PanelZ, 0, 1)
                ImageVerts(Panels + 4) = CreateImageVertex(PanelX + ImageWidth, PanelY + ImageHeight, PanelZ, 1, 0)
                ImageVerts(Panels + 5) = CreateImageVertex(PanelX + ImageWidth, PanelY, PanelZ, 1, 1)

                ' Each panel keeps its own texture, which DrawImages binds before drawing that
                ' panel's two triangles.
                PanelImage.ComplexWall.ImageTexture = Direct3D.TextureLoader.FromFile(Device, PanelImage.ComplexWall.PicturePath)

                ' DrawImages passes this slot index as the start vertex.
                PanelImage.ComplexWall.VertexStart = Panels

                ' An exception earlier in the loop skips this step, so the next image reuses the
                ' same six slots and the failed panel keeps its previous VertexStart.
                Panels = Panels + 6

            Catch ex As Exception
            End Try

        Next

        Call vb.Unlock()

    End Sub

    Private Sub MakeIndices(ByRef ImageVerts() As CustomVertex.PositionTextured, ByVal ParamArray Indices() As Integer)
        ' The copy preserves the original order while slots are overwritten in place.
        Dim templist As New List(Of CustomVertex.PositionTextured)

        templist.AddRange(ImageVerts)

        For i As Int32 = 0 To UBound(Indices)
            ' Indices are 1-based: with Indices (3, 1, 2), slots 0, 1 and 2 receive original
            ' vertices 2, 0 and 1.
            ImageVerts(i) = templist((Indices(i) - 1))
        Next
    End Sub


    '***************************************************
    'Sets up the radiation vertex buffer
    '***************************************************
    Public Sub OnCreateRadVertexBuffer()
        ' VB's ReDim upper bound gives TotalPanels * 6 + 1 elements, one more than the buffer
        ' holds; LoadVerts and Render stop short of the extra slot.
        ReDim QPanelBuff(A_data.TotalPanels * 6)
        ReDim RadVertsAll(A_data.TotalPanels * 6)
        ReDim RadVertsHighlight(A_data.TotalPanels * 6)
        Dim Qnear(8) As Single
        ' Vbuff is shared with CreateVertex, which writes QPanelBuff at it, so it must start at
        ' zero before any vertex is made.
        Vbuff = 0
        Dim LocVbuff As Int32 = 0
        For Each Pan As cls_PanelModel In Panels
            Dim n As Int32
            For n = 0 To Pan.D_x - 1
                Dim m As Int32
                For m = 0 To Pan.D_Y - 1
                    ' Empty grid cells are skipped and use no vertex slots.
                    If Not Pan.SubPanels(n, m) Is Nothing Then
                        Dim SubPanel As cls_PanelModel.subPanel = Pan.SubPanels(n, m)
                        Qnear(0) = SubPanel.Q
                        ' The order of the tests matters: corners are checked before their column,
                        ' and a one-row panel's first cell is classed BottomLeft because that test
                        ' comes first.
                        If n = 0 And m = 0 Then
                            Qnear = SetAverageQ(CellTypeQ.BottomLeft, Pan, m, n)
                        ElseIf n = 0 And m = (Pan.D_Y - 1) Then
                            Qnear = SetAverageQ(CellTypeQ.TopLeft, Pan, m, n)
                        ElseIf n = 0 Then
                            Qnear = SetAverageQ(CellTypeQ.FirstColumn, Pan, m, n)
                        ElseIf (n = Pan.D_x - 1) And m = 0 Then
                            Qnear = SetAverageQ(CellTypeQ.BottomRight, Pan, m, n)
                        ElseIf (n = Pan.D_x - 1) And (m = (Pan.D_Y - 1)) Then
                            Qnear = SetAverageQ(CellTypeQ.TopRight, Pan, m, n)
                        ElseIf n = Pan.D_x - 1 Then
                            Qnear = SetAverageQ(CellTypeQ.LastColumn, Pan, m, n)
                        ElseIf m = 0 Then
                            Qnear = SetAverageQ(CellTypeQ.BottomRow, Pan, m, n)
                        ElseIf m = Pan.D_Y - 1 Then
                            Qnear = SetAverageQ(CellTypeQ.TopRow, Pan, m, n)
                        Else
                            ' Neighbours run clockwise from (n, m+1): 1 is (n, m+1), 2 (n+1, m+1),
                            ' 3 (n+1, m), 4 (n+1, m-1), 5 (n, m-1), 6 (n-1, m-1), 7 (n-1, m), 8
                            ' (n-1, m+1).
                            Qnear(1) = Pan.SubPanels(n, m + 1).Q
                            Qnear(2) = Pan.SubPanels(n + 1, m + 1).Q
                            Qnear(3) = Pan.SubPanels(n + 1, m).Q
                            Qnear(4) = Pan.SubPanels(n + 1, m - 1).Q
                            Qnear(5) = Pan.SubPanels(n, m - 1).Q
                            Qnear(6) = Pan.SubPanels(n - 1, m - 1).Q
                            Qnear(7) = Pan.SubPanels(n - 1, m).Q
                            Qnear(8) = Pan.SubPanels(n - 1, m + 1).Q
                        End If


                        '0----------------------------------------
                        'add to the verticies array
                        RadVertsAll(LocVbuff + 0) = CreateVertex(SubPanel.X(0), SubPanel.Y(0), SubPanel.Z(0), Qnear(0), Qnear(5), Qnear(6), Qnear(7))
                        ' Each corner averages the four cells that touch it: corner 0 takes this
                        ' cell with neighbours 5, 6 and 7, corner 1 with 7, 8 and 1, corner 2 with
                        ' 1, 2 and 3, and corner 3 with 5, 4 and 3, so adjacent cells give a
                        ' shared corner the same colour.
                        RadVertsAll(LocVbuff + 1) = CreateVertex(SubPanel.X(1), SubPanel.Y(1), SubPanel.Z(1), Qnear(0), Qnear(7), Qnear(8), Qnear(1))
                        RadVertsAll(LocVbuff + 2) = CreateVertex(SubPanel.X(2), SubPanel.Y(2), SubPanel.Z(2), Qnear(0), Qnear(1), Qnear(2), Qnear(3))
                        ' The first triangle is corners 0, 1, 2; the second, below, is corners 0,
                        ' 3, 2, which reuses corner 0 and corner 2 by copying rather than
                        ' recomputing them.
                        LocVbuff = LocVbuff + 3

                        '1------------------------------------------
                        'add to the verticies array
                        RadVertsAll(LocVbuff + 0) = RadVertsAll(LocVbuff - 3)
                        ' QPanelBuff keeps one entry per vertex slot, so a copied vertex also adds
                        ' a Q entry, the Q of the vertex it copies (corner 0 here, corner 2 below).
                        QPanelBuff(Vbuff) = QPanelBuff(Vbuff - 3)
                        Vbuff = Vbuff + 1
                        RadVertsAll(LocVbuff + 1) = CreateVertex(SubPanel.X(3), SubPanel.Y(3), SubPanel.Z(3), Qnear(0), Qnear(5), Qnear(4), Qnear(3))
                        ' LocVbuff - 1 is slot 2 of this cell, the corner 2 vertex.
                        RadVertsAll(LocVbuff + 2) = RadVertsAll(LocVbuff - 1)
                        QPanelBuff(Vbuff) = QPanelBuff(Vbuff - 3)
                        Vbuff = Vbuff + 1
                        LocVbuff = LocVbuff + 3
                        SubPanel = Nothing
                    End If
                Next
            Next
        Next


        ' With QMax = Single.MinValue and QMin = Single.MaxValue, the band test in LoadVerts is
        ' false for every entry, so the first upload copies the mesh with no blackened vertices.
        Call LoadVerts(Single.MinValue, Single.MaxValue)
    End Sub

    Private Function SetAverageQ(ByVal cellType As CellTypeQ, ByVal Pan As cls_PanelModel, ByVal Row As Int32, ByVal Col As Int32) As Single()
        ' Index 0 is the cell itself; neighbours 1 to 8 follow the clockwise layout used for
        ' interior cells, and any neighbour off the grid is filled with the cell's own Q.
        Dim Qave(8) As Single
        Qave(0) = Pan.SubPanels(Col, Row).Q

        ' A neighbour slot that is Nothing raises an error; Resume Next skips that assignment and
        ' the slot stays 0, which CreateVertex then leaves out of the average because it only
        ' counts positive values.
        On Error Resume Next

        Select Case cellType
            Case CellTypeQ.BottomLeft
                Qave(1) = Pan.SubPanels(Col, Row + 1).Q
                Qave(2) = Pan.SubPanels(Col + 1, Row + 1).Q
                Qave(3) = Pan.SubPanels(Col + 1, Row).Q
                ' At n = 0, m = 0 only the up, up-right and right cells exist, so slots 4 to 8
                ' repeat the cell's own Q.
                Qave(4) = Qave(0)
                Qave(5) = Qave(0)
                Qave(6) = Qave(0)
                Qave(7) = Qave(0)
                Qave(8) = Qave(0)
            Case CellTypeQ.FirstColumn
                Qave(1) = Pan.SubPanels(Col, Row + 1).Q
                Qave(2) = Pan.SubPanels(Col + 1, Row + 1).Q
                Qave(3) = Pan.SubPanels(Col + 1, Row).Q
                Qave(4) = Pan.SubPanels(Col + 1, Row - 1).Q
                Qave(5) = Pan.SubPanels(Col, Row - 1).Q
                Qave(6) = Qave(0)
                Qave(7) = Qave(0)
                Qave(8) = Qave(0)
            Case CellTypeQ.TopLeft
                Qave(1) = Qave(0)
                Qave(2) = Qave(0)
                Qave(3) = Pan.SubPanels(Col + 1, Row).Q
                Qave(4) = Pan.SubPanels(Col + 1, Row - 1).Q
                Qave(5) = Pan.SubPanels(Col, Row - 1).Q
                Qave(6) = Qave(0)
                Qave(7) = Qave(0)
                Qave(8) = Qave(0)
            Case CellTypeQ.BottomRow
                Qave(1) = Pan.SubPanels(Col, Row + 1).Q
                Qave(2) = Pan.SubPanels(Col + 1, Row + 1).Q
                Qave(3) = Pan.SubPanels(Col + 1, Row).Q
                Qave(4) = Qave(0)
                Qave(5) = Qave(0)
                Qave(6) = Qave(0)
                Qave(7) = Pan.SubPanels(Col - 1, Row).Q
                Qave(8) = Pan.SubPanels(Col - 1, Row + 1).Q
            Case CellTypeQ.TopRow
                Qave(1) = Qave(0)
                Qave(2) = Qave(0)
                Qave(3) = Pan.SubPanels(Col + 1, Row).Q
                Qave(4) = Pan.SubPanels(Col + 1, Row - 1).Q
                Qave(5) = Pan.SubPanels(Col, Row - 1).Q
                Qave(6) = Pan.SubPanels(Col - 1, Row - 1).Q
                Qave(7) = Pan.SubPanels(Col - 1, Row).Q
                Qave(8) = Qave(0)
            Case CellTypeQ.BottomRight
                Qave(1) = Pan.SubPanels(Col, Row + 1).Q
                Qave(2) = Qave(0)
                Qave(3) = Qave(0)
                Qave(4) = Qave(0)
                Qave(5) = Qave(0)
                Qave(6) = Qave(0)
                Qave(7) = Pan.SubPanels(Col - 1, Row).Q
                Qave(8) = Pan.SubPanels(Col - 1, Row + 1).Q
            Case CellTypeQ.LastColumn
                Qave(1) = Pan.SubPanels(Col, Row + 1).Q
                Qave(2) = Qave(0)
                Qave(3) = Qave(0)
                Qave(4) = Qave(0)
                Qave(5) = Pan.SubPanels(Col, Row - 1).Q
                Qave(6) = Pan.SubPanels(Col - 1, Row - 1).Q
                Qave(7) = Pan.SubPanels(Col - 1, Row).Q
                Qave(8) = Pan.SubPanels(Col - 1, Row + 1).Q
            Case CellTypeQ.TopRight
                Qave(1) = Qave(0)
                Qave(2) = Qave(0)
                Qave(3) = Qave(0)
                Qave(4) = Qave(0)
                Qave(5) = Pan.SubPanels(Col, Row - 1).Q
                Qave(6) = Pan.SubPanels(Col - 1, Row - 1).Q
                Qave(7) = Pan.SubPanels(Col - 1, Row).Q
                Qave(8) = Qave(0)
        End Select

        Return Qave

    End Function


    '***************************************************
    'Creates a Verticies
    '***************************************************
    Private Function CreateVertex(ByVal X As Single, ByVal Y As Single, ByVal Z As Single, ByVal Q1 As Single, ByVal Q2 As Single, ByVal Q3 As Single, ByVal Q4 As Single) As CustomVertex.PositionColored
        Dim V0 As New CustomVertex.PositionColored

        ' Counts the positive Q values that enter the average: Q values of 10, 0, 20 and 30 give
        ' (10 + 20 + 30) / 3 = 20.
        Dim nanCount As Integer = 0
        Dim Qave As Double = 0.0
        If Q1 > 0.0 Then
            Qave = Qave + Q1
            nanCount = nanCount + 1
        End If

        If Q2 > 0.0 Then
            Qave = Qave + Q2
            nanCount = nanCount + 1
        End If
        If Q3 > 0.0 Then
            Qave = Qave + Q3
            nanCount = nanCount + 1
        End If
        If Q4 > 0.0 Then
            Qave = Qave + Q4
            nanCount = nanCount + 1
        End If

        If nanCount > 0 Then
            Qave = Qave / nanCount
        Else
            ' With no positive inputs the corner gets Q 0, which rgbVert maps to the bottom of the
            ' scale.
            Qave = 0
        End If

        V0.X = X
        V0.Y = Y
        V0.Z = Z
        ' ToArgb keeps the alpha channel, so a Transparent result from rgbVert reaches the vertex
        ' and fades under the alpha blending Render enables.
        V0.Color = rgbVert(CSng(Qave)).ToArgb

        ' Records the corner's Q in the slot that matches this vertex, so LoadVerts can later test
        ' it; QPanelBuff must already be sized.
        QPanelBuff(Vbuff) = CSng(Qave)
        Vbuff = Vbuff + 1

        Return V0

    End Function

    '***************************************************
    'Sets the color of the verticies based on the radiation 
    ' value
    '***************************************************
    Public Function rgbVert(ByVal Q As Single) As Drawing.Color


        ' Any Q at or above Q_Max is drawn yellow, outside the colour scale.
        If Q < Q_Max Then
            Dim frac As Single
            ' A zero or negative range puts every value below Q_Max at the bottom of the scale.
            If Q_Max - Q_Min > 0 Then
                frac = CSng((Q - Q_Min) / (Q_Max - Q_Min))
            Else
                frac = 0.0
            End If


            ' Values below Q_Min clamp to 0; no upper clamp is needed because this branch has Q <
            ' Q_Max.
            If frac < 0.0 Then
                frac = 0
            End If
            Select Case CC.AllData.ColorBar
                Case 2
                    ' Scheme 2 moves through five 0.2-wide bands, green to cyan, blue, magenta,
                    ' red and yellow, with one channel ramping in each band: frac 0.5 gives R =
                    ' (0.1 / 0.2) * 255 = 127.5, which CInt rounds to 128, with G 0 and B 255.
                    Select Case frac
                        Case Is < 0.2F
                            frac_R = 0 'red
                            frac_G = 255
                            frac_B = (frac / 0.2) * 255

                        Case Is < 0.4F
                            frac_R = 0 'red
                            frac_G = 255 - (((frac - 0.2) / 0.2) * 255) 'green
                            frac_B = 255 'blue

                        Case Is < 0.6F
                            frac_R = ((frac - 0.4) / 0.2) * 255 'red
                            frac_G = 0 'green
                            frac_B = 255 'blue

                        Case Is < 0.8F
                            frac_R = 255 'red
                            frac_G = 0 'green 
                            frac_B = 255 - (((frac - 0.6) / 0.2) * 255) 'blue

                        Case Is < 1.0F
                            frac_R = 255
                            frac_G = ((frac - 0.8) / 0.2) * 255
                            frac_B = 0


                    End Select

                ' Scheme 1 runs linearly from green at Q_Min to red; scheme 0 runs from blue to
                ' red.
                Case 1
                    frac_R = frac * 255
                    frac_G = 255 - frac * 255
                    frac_B = 0

                Case 0
                    frac_R = frac * 255
                    frac_G = 0
                    frac_B = 255 - frac * 255

            End Select

            rgbVert = Drawing.Color.FromArgb(CInt(frac_R), CInt(frac_G), CInt(frac_B))
        Else
            'make it unreal color
            rgbVert = Drawing.Color.Yellow
        End If

        ' Checked after the colour is picked, so transparency overrides any scheme for values at
        ' or below Q_Min.
        If Q <= Q_Min And CC.AllData.MakeTransparent Then
            rgbVert = Drawing.Color.Transparent
        End If

    End Function


    Public Sub LoadVerts(ByVal QMax As Single, ByVal QMin As Single)
        ' Writes go into the locked array and reach the Q mesh buffer on Unlock.
        Dim vertBuffer As VertexBuffer = vertexRadBuffer
        RadVertsHighlight = CType(vertBuffer.Lock(0, 0), CustomVertex.PositionColored())

        ' Stops at UBound - 1, the buffer's last vertex, leaving out the extra slot that ReDim
        ' adds.
        For i = 0 To UBound(RadVertsAll) - 1
            ' Bounds are exclusive: with QMin 10 and QMax 20, only vertices with Q strictly
            ' between them turn black, and every other vertex keeps its RadVertsAll colour.
            If QPanelBuff(i) > QMin And QPanelBuff(i) < QMax Then
                RadVertsHighlight(i) = RadVertsAll(i)
                RadVertsHighlight(i).Color = Drawing.Color.Black.ToArgb
            Else
                RadVertsHighlight(i) = RadVertsAll(i)
            End If
        Next
        vertBuffer.Unlock()

    End Sub

    '***************************************************
    'Creates a textures
    '***************************************************
    Private Function CreateImageVertex(ByVal X As Single, ByVal Y As Single, ByVal Z As Single, ByVal tu As Single, ByVal tv As Single) As CustomVertex.PositionTextured
        ' Position plus texture coordinates; no normal or colour, since images are drawn with
        ' lighting off.
        Dim V0 As New CustomVertex.PositionTextured

        V0.X = X
        V0.Y = Y
        V0.Z = Z
        V0.Tu = tu
        V0.Tv = tv
        Return V0
    End Function

    '***************************************************
    'Loads the data for the shapes
    '***************************************************
    Public Sub OnCreateSolidVertexBuffer(ByVal sender As Object, ByVal e As EventArgs)
        ' Writes six vertices per index 0 to NumPanels, which assumes the buffer sized from
        ' UBound(P) has room for them.
        Dim VertIndex As Int32 = 0
        Dim vb As VertexBuffer = sender

        SolidVerts = CType(vb.Lock(0, 0), CustomVertex.PositionNormalColored())

        ' Each quad is split into triangles (0,1,2) and (0,2,3); each triangle gets its own flat
        ' normal, so shading is per triangle.
        For i As Int32 = 0 To CInt(NumPanels)

            Dim typePanel As Boolean
            ' Emitter panels get one colour and all other types another, passed through as a flag.
            If P(i).Type = PanelInput.PanelType.Emitter Then
                typePanel = True
            Else
                typePanel = False
            End If

            ' Normals start at zero and are overwritten below once all three corners are known.
            SolidVerts(VertIndex + 0) = createNormVert(P(i).x(0), P(i).Y(0), P(i).z(0), 0, 0, 0, typePanel)
            SolidVerts(VertIndex + 1) = createNormVert(P(i).x(1), P(i).Y(1), P(i).z(1), 0, 0, 0, typePanel)
            SolidVerts(VertIndex + 2) = createNormVert(P(i).x(2), P(i).Y(2), P(i).z(2), 0, 0, 0, typePanel)

            ' The face normal depends on corner order; reversing it flips the normal, which
            ' changes lighting even with culling off.
            Dim normTemp As Vector3 = GenerateTriangleNormals(SolidVerts(VertIndex + 0), SolidVerts(VertIndex + 1), SolidVerts(VertIndex + 2))
            SolidVerts(VertIndex + 0).Nx = normTemp.X
            SolidVerts(VertIndex + 0).Ny = normTemp.Y
            SolidVerts(VertIndex + 0).Nz = normTemp.Z
            SolidVerts(VertIndex + 1).Nx = normTemp.X
            SolidVerts(VertIndex + 1).Ny = normTemp.Y
            SolidVerts(VertIndex + 1).Nz = normTemp.Z
            SolidVerts(VertIndex + 2).Nx = normTemp.X
            SolidVerts(VertIndex + 2).Ny = normTemp.Y
            SolidVerts(VertIndex + 2).Nz = normTemp.Z
            VertIndex = VertIndex + 3

            SolidVerts(VertIndex + 0) = createNormVert(P(i).x(0), P(i).Y(0), P(i).z(0), 0, 0, 0, typePanel)
            SolidVerts(VertIndex + 1) = createNormVert(P(i).x(2), P(i).Y(2), P(i).z(2), 0, 0, 0, typePanel)
            SolidVerts(VertIndex + 2) = createNormVert(P(i).x(3), P(i).Y(3), P(i).z(3), 0, 0, 0, typePanel)

            normTemp = GenerateTriangleNormals(SolidVerts(VertIndex + 0), SolidVerts(VertIndex + 1), SolidVerts(VertIndex + 2))
            SolidVerts(VertIndex + 0).Nx = normTemp.X
            SolidVerts(VertIndex + 0).Ny = normTemp.Y
            SolidVerts(VertIndex + 0).Nz = normTemp.Z
            SolidVerts(VertIndex + 1).Nx = normTemp.X
            SolidVerts(VertIndex + 1).Ny = normTemp.Y
            SolidVerts(VertIndex + 1).Nz = normTemp.Z
            SolidVerts(VertIndex + 2).Nx = normTemp.X
            SolidVerts(VertIndex + 2).Ny = normTemp.Y
            SolidVerts(VertIndex + 2).Nz = normTemp.Z
            VertIndex = VertIndex + 3

        Next

        vb.Unlock()

    End Sub

    '***************************************************
    'Creates the verticies
    '***************************************************
    Private Function createNormVert(ByVal X As Single, ByVal Y As Single, ByVal Z As Single, ByVal nX As Single, ByVal nY As Single, ByVal nZ As Single, ByVal Type As Boolean) As CustomVertex.PositionNormalColored
        ' Colour comes from the panel type only; the normal arguments are stored as given.
        Dim v0 As New CustomVertex.PositionNormalColored

        v0.X = X
        v0.Y = Y
        v0.Z = Z
        v0.Nx = nX
        v0.Ny = nY
        v0.Nz = nZ

        If Type = True Then
            v0.Color = RGB(0, 0, 255)
        Else
            v0.Color = RGB(0, 255, 0)
        End If

        Return v0

    End Function

    '***************************************************
    'Generates the verticies normals
    '***************************************************
    Private Function GenerateTriangleNormals(ByVal p0 As CustomVertex.PositionNormalColored, ByVal p1 As CustomVertex.PositionNormalColored, ByVal p2 As CustomVertex.PositionNormalColored) As Vector3
        Dim result As Vector3

        Dim u As Vector3
        u.X = p1.X - p0.X
        u.Y = p1.Y - p0.Y
        u.Z = p1.Z - p0.Z

        Dim v As Vector3
        v.X = p2.X - p0.X
        v.Y = p2.Y - p0.Y
        v.Z = p2.Z - p0.Z

        ' Cross of (p1 - p0) and (p2 - p0): p0 (0,0,0), p1 (1,0,0) and p2 (0,1,0) give (0,0,1).
        Dim unNormalized As Vector3 = Vector3.Cross(u, v)

        ' Collinear corners give a zero cross product, which cannot be scaled to unit length.
        Dim normalized As Vector3 = Vector3.Normalize(unNormalized)

        result.X = normalized.X
        result.Y = normalized.Y
        result.Z = normalized.Z

        Return result
    End Function

    '***************************************************
    'takes the information from the transform variable and creates a 
    'vewpoint matrix
    'World Matrix
    '***************************************************
    Private Sub SetupMatrices()
        ' World, view and projection are rebuilt every frame from the current spin, pan and zoom
        ' values.
        Dim Rot As Single
        Dim worldTransform1, worldTransform2 As Matrix

        ' The extra quarter turn of pitch is added here only; DrawAxis builds its own rotation
        ' without it.
        Dim rotation As Matrix = Matrix.RotationYawPitchRoll(SpinX, SpinY + ((90.0 / 180.0) * PI), 0)

        ' Translate moves the scene's bounding-box centre to the origin, so rotation spins about
        ' the middle of the geometry; it also sets CameraDist as a side effect.
        worldTransform1 = Matrix.Translation(Translate())
        worldTransform1 = Matrix.Multiply(worldTransform1, rotation)

        ' Pan and zoom are applied after rotation, so they move the view in screen-aligned terms
        ' rather than along the rotated axes.
        worldTransform2 = Matrix.Translation(LeftRight * -1, UpDown, Zoom)

        ' Matrix.Multiply(A, B) applies A first: centring, then rotation, then pan and zoom.
        Device.Transform.World = Matrix.Multiply(worldTransform1, worldTransform2)


        ' The camera sits on the Z axis at the distance CamPos computes, looking at the origin
        ' with +Y up.
        Device.Transform.View = Matrix.LookAtLH(CamPos, LookAt(), New Vector3(0.0F, 1.0F, 0.0F))

        Rot = 1


        ' 45 degree field of view, aspect ratio from the picture box, with near and far planes at
        ' 1 and 1500; geometry outside that depth range is clipped.
        Device.Transform.Projection = Matrix.PerspectiveFovLH((PI / 180.0) * 45.0F, frm_MELNENIX.DirectXPicBox.Width / frm_MELNENIX.DirectXPicBox.Height, Rot, 1500.0F)

    End Sub

    '***************************************************
    'Finds the used ranges for the shapes which are used to create
    ' the camera and axis
    '***************************************************
    Public Sub InitializeAxisLookAt()
        ' The min and max sentinels make the first vertex win every comparison.
        LookAt_.X.min = Single.MaxValue
        LookAt_.X.max = Single.MinValue
        LookAt_.Y.min = Single.MaxValue
        LookAt_.Y.max = Single.MinValue
        LookAt_.Z.min = Single.MaxValue
        LookAt_.Z.max = Single.MinValue
        XYZmax(0) = Single.MinValue
        XYZmax(1) = Single.MinValue
        XYZmax(2) = Single.MinValue
        XYZmin(0) = Single.MaxValue
        XYZmin(1) = Single.MaxValue
        XYZmin(2) = Single.MaxValue

        ' Throws if SolidVerts is Nothing; OnResetDevice's empty Catch absorbs it.
        For i As Int32 = 0 To UBound(SolidVerts)
            If SolidVerts(i).X > XYZmax(0) Then
                XYZmax(0) = SolidVerts(i).X
            End If
            If SolidVerts(i).Y > XYZmax(1) Then
                XYZmax(1) = SolidVerts(i).Y
            End If
            If SolidVerts(i).Z > XYZmax(2) Then
                XYZmax(2) = SolidVerts(i).Z
            End If
            If SolidVerts(i).X < XYZmin(0) Then
                XYZmin(0) = SolidVerts(i).X
            End If
            If SolidVerts(i).Y < XYZmin(1) Then
                XYZmin(1) = SolidVerts(i).Y
            End If
            If SolidVerts(i).Z < XYZmin(2) Then
                XYZmin(2) = SolidVerts(i).Z
            End If
        Next

        ' Negated centres: an X range of 0 to 10 gives Mid -5, which DrawAxis adds as a
        ' translation to shift the grid with the geometry.
        LookAt_.X.Mid = -(XYZmin(0) + ((XYZmax(0) - XYZmin(0)) / 2))
        LookAt_.Y.Mid = -(XYZmin(1) + ((XYZmax(1) - XYZmin(1)) / 2))
        LookAt_.Z.Mid = -(XYZmin(2) + ((XYZmax(2) - XYZmin(2)) / 2))

        ' The largest extent on any axis, negated below: extents 20, 5 and 8 give -20.
        OffsetCamera = Math.Max(XYZmax(0) - XYZmin(0), Math.Max(XYZmax(1) - XYZmin(1), XYZmax(2) - XYZmin(2)))

        OffsetCamera *= 1 * -1


    End Sub

    '***************************************************
    'Determines where the camera should move
    '***************************************************
    Private Function Translate() As Vector3
        ' Recomputes the bounding box on every frame rather than reusing XYZmax and XYZmin.
        Dim TransMaxX, TransMaxZ As Single
        Dim i As Int32
        Dim TranZLoc As Vector3

        Dim panMax(2) As Single
        Dim panMin(2) As Single

        panMax(0) = Single.MinValue
        panMax(1) = Single.MinValue
        panMax(2) = Single.MinValue
        panMin(0) = Single.MaxValue
        panMin(1) = Single.MaxValue
        panMin(2) = Single.MaxValue

        ' With no solid vertices the function returns a zero vector and leaves CameraDist
        ' unchanged.
        If SolidVerts Is Nothing Then
            Exit Function
        End If

        For i = 0 To UBound(SolidVerts)
            If SolidVerts(i).X > panMax(0) Then
                panMax(0) = SolidVerts(i).X
            End If
            If SolidVerts(i).Y > panMax(1) Then
                panMax(1) = SolidVerts(i).Y
            End If
            If SolidVerts(i).Z > panMax(2) Then
                panMax(2) = SolidVerts(i).Z
            End If
            If SolidVerts(i).X < panMin(0) Then
                panMin(0) = SolidVerts(i).X
            End If
            If SolidVerts(i).Y < panMin(1) Then
                panMin(1) = SolidVerts(i).Y
            End If
            If SolidVerts(i).Z < panMin(2) Then
                panMin(2) = SolidVerts(i).Z
            End If
        Next

        ' Negated centre: X from 2 to 10 gives -(2 + 4) = -6, so the translation moves the centre
        ' to 0.
        TranZLoc.X = -(panMin(0) + ((panMax(0) - panMin(0)) / 2))
        TranZLoc.Y = -(panMin(1) + ((panMax(1) - panMin(1)) / 2))
        TranZLoc.Z = -(panMin(2) + ((panMax(2) - panMin(2)) / 2))

        ' Takes the largest absolute minimum coordinate and scales it: -10 gives 10 ^ 0.9 * 1.8,
        ' about 14.3; when values tie, later tests overwrite earlier ones with the same result.
        If Abs(panMin(0)) >= Abs(panMin(1)) And Abs(panMin(0)) >= Abs(panMin(2)) Then
            TransMaxX = CSng((Abs(panMin(0)) ^ 0.9) * 1.8)
        End If
        If Abs(panMin(1)) >= Abs(panMin(2)) And Abs(panMin(1)) >= Abs(panMin(0)) Then
            TransMaxX = CSng((Abs(panMin(1)) ^ 0.9) * 1.8)
        End If
        If Abs(panMin(2)) >= Abs(panMin(1)) And Abs(panMin(2)) >= Abs(panMin(0)) Then
            TransMaxX = CSng((Abs(panMin(2)) ^ 0.9) * 1.8)
        End If

        If Abs(panMax(0)) >= Abs(panMax(1)) And Abs(panMax(0)) >= Abs(panMax(2)) Then
            TransMaxZ = CSng((Abs(panMax(0)) ^ 0.9) * 1.8)
        End If
        If Abs(panMax(1)) >= Abs(panMax(2)) And Abs(panMax(1)) >= Abs(panMax(0)) Then
            TransMaxZ = CSng((Abs(panMax(1)) ^ 0.9) * 1.8)
        End If
        If Abs(panMax(2)) >= Abs(panMax(1)) And Abs(panMax(2)) >= Abs(panMax(0)) Then
            TransMaxZ = CSng((Abs(panMax(2)) ^ 0.9) * 1.8)
        End If

        ' CameraDist takes the larger of the minimum-side and maximum-side figures.
        If TransMaxX > TransMaxZ Then
            CameraDist = TransMaxX
        Else
            CameraDist = TransMaxZ
        End If

        Return TranZLoc

    End Function

    '***************************************************
    'Creates the lookat variables
    '***************************************************
    Private Function LookAt() As Vector3
        ' The view always targets the origin, where SetupMatrices has moved the scene's centre.
        Dim LookAtPos As Vector3
        LookAtPos.X = 0
        LookAtPos.Y = 0
        LookAtPos.Z = 0
        Return LookAtPos

    End Function

    '***************************************************
    'Creates the camera pos
    '***************************************************
    Private Function CamPos() As Vector3
        Dim CamZLoc As Vector3
        Dim panMax(2) As Single
        Dim panMin(2) As Single

        panMax(0) = Single.MinValue
        panMax(1) = Single.MinValue
        panMax(2) = Single.MinValue
        panMin(0) = Single.MaxValue
        panMin(1) = Single.MaxValue
        panMin(2) = Single.MaxValue

        ' With no solid vertices the camera sits at the origin.
        If SolidVerts Is Nothing Then
            Exit Function
        End If

        For i = 0 To UBound(SolidVerts)
            If SolidVerts(i).X > panMax(0) Then
                panMax(0) = SolidVerts(i).X
            End If
            If SolidVerts(i).Y > panMax(1) Then
                panMax(1) = SolidVerts(i).Y
            End If
            If SolidVerts(i).Z > panMax(2) Then
                panMax(2) = SolidVerts(i).Z
            End If
            If SolidVerts(i).X < panMin(0) Then
                panMin(0) = SolidVerts(i).X
            End If
            If SolidVerts(i).Y < panMin(1) Then
                panMin(1) = SolidVerts(i).Y
            End If
            If SolidVerts(i).Z < panMin(2) Then
                panMin(2) = SolidVerts(i).Z
            End If
        Next

        CamZLoc.X = 0
        CamZLoc.Y = 0

        ' The camera backs off along -Z by 1.5 times the largest extent: extents 20, 5 and 8 put
        ' it at Z = -30.
        If (Math.Abs(panMax(0) - panMin(0)) >= Math.Abs(panMax(1) - panMin(1))) And (Math.Abs(panMax(0) - panMin(0)) >= Math.Abs(panMax(2) - panMin(2))) Then
            CamZLoc.Z = (panMax(0) - panMin(0)) * -1.5
        ElseIf (Math.Abs(panMax(1) - panMin(1)) >= Math.Abs(panMax(0) - panMin(0))) And (Math.Abs(panMax(1) - panMin(1)) >= Math.Abs(panMax(2) - panMin(2))) Then
            CamZLoc.Z = (panMax(1) - panMin(1)) * -1.5
        ElseIf (Math.Abs(panMax(2) - panMin(2)) >= Math.Abs(panMax(0) - panMin(0))) And (Math.Abs(panMax(2) - panMin(2)) >= Math.Abs(panMax(1) - panMin(1))) Then
            CamZLoc.Z = (panMax(2) - panMin(2)) * -1.5
        End If

        Return CamZLoc

    End Function

    '***************************************************
    'renders the scene
    '***************************************************
    Public Sub Render(ByVal PicBox As System.Windows.Forms.PictureBox)
        ' Tracks whether BeginScene succeeded, so the Catch closes only a scene that is open.
        Dim InScene As Boolean = False
        Try

            If (Device Is Nothing) Then
                Exit Sub
            End If

            ' Clears the colour target to the configured background and resets depth to the far
            ' value 1.0.
            Device.Clear(ClearFlags.Target Or ClearFlags.ZBuffer, Drawing.Color.FromArgb(CC.AllData.BackColor), 1.0F, 0)

            Device.BeginScene()
            InScene = True


            'lighting
            Call SetupLights()
            'Setup two-sided view and translation
            Call SetupMatrices()
            ' Images go first, with lighting turned off; the solid branch and DrawAxis turn
            ' lighting back on for their own geometry.
            Call DrawImages()


            'draw the shapes
            If currentApp = runningMode.Geo_Render Then
                ' SolidVerts is only set when the solid buffer was built, so this guards against a
                ' missing vertexBuffer.
                If Not SolidVerts Is Nothing Then
                    Device.SetStreamSource(0, vertexBuffer, 0)
                    Device.VertexFormat = CustomVertex.PositionNormalColored.Format
                    ' CInt rounds the triangle count up here: UBound(P) = 4 gives 24 vertices,
                    ' UBound 23, and 23 / 3 rounds to 8 triangles.
                    Device.DrawPrimitives(PrimitiveType.TriangleList, 0, CInt(UBound(SolidVerts) / 3))
                    If CC.AllData.HidePerimeterPoint = False Then
                        Call DrawPerimeterPoints()
                    End If

                End If

            ElseIf currentApp = runningMode.Rad_Render Then
                'draw the lines
                Device.RenderState.AlphaBlendEnable = True
                ' Alpha blending lets vertices that rgbVert made Transparent fade out; these
                ' states stay set after the frame.
                Device.RenderState.SourceBlend = Blend.SourceAlpha
                Device.RenderState.DestinationBlend = Blend.InvSourceAlpha
                ' Lighting off shows vertex colours exactly as rgbVert chose them.
                Device.RenderState.Lighting = False

                Device.SetStreamSource(0, vertexRadBuffer, 0)
                Device.VertexFormat = CustomVertex.PositionColored.Format
                ' UBound(RadVertsAll) is TotalPanels * 6, so this draws TotalPanels * 2 triangles,
                ' two per subpanel.
                Device.DrawPrimitives(PrimitiveType.TriangleList, 0, CInt(UBound(RadVertsAll) / 3))

                ' DrawLines reuses the Q buffer still bound to stream 0.
                Call DrawLines()

                Call DrawLegend()

            ElseIf currentApp = runningMode.notRunning Then
                ' Sets only the control's colour; nothing is drawn in this mode except the axes
                ' below.
                PicBox.BackColor = Color.MidnightBlue

            End If

            ' The axes are drawn in every mode.
            Call DrawAxis()

            Device.EndScene()
            InScene = False

            ' Present runs only after EndScene succeeds.
            Device.Present()

        Catch ex As Exception
            ' A scene left open would make every later BeginScene fail.
            If InScene Then Device.EndScene()
        End Try

    End Sub

    '***************************************************
    'Draws the legend
    '***************************************************
    Private Sub DrawLegend()
        ' One legend entry per band, from 1 to Separator; a value of 0 draws only the unit labels.
        Dim LegendNum As Int32 = CC.AllData.Separator
        Dim MaxQVal, MinQVal As Single
        Dim ver As String
        Dim s As String = ""
        Dim Separat As Single
        ' Scales pixel offsets for display DPI: 144 DPI gives 1.5, so the 80-pixel margin becomes
        ' 120.
        Dim Resolu As Single = My.Application.Resolution / 96
        Drawfont.DrawText(Nothing, "kW/m2", CInt(frm_MELNENIX.DirectXPicBox.Width - (80 * Resolu)), 0, Drawing.Color.Black)

        For legend_index As Int32 = 1 To LegendNum
            ' Entry k is centred at Q_Min + (k / L) * range with half-width range / L / 2: Q_Min
            ' 0, Q_Max 100 and L 5 make entry 1 run from 10 to 30, labelled 20.00.
            MaxQVal = CSng(Q_Min + ((legend_index / LegendNum) * (Q_Max - Q_Min) + ((Q_Max - Q_Min) / LegendNum) / 2))
            MinQVal = CSng(Q_Min + ((legend_index / LegendNum) * (Q_Max - Q_Min) - ((Q_Max - Q_Min) / LegendNum) / 2))

            ' The top entry centres on Q_Max, the value at which rgbVert switches to yellow.
            ver = Format(MinQVal + ((MaxQVal - MinQVal) / 2), "0.00")
            s = Chr(177) & Format(((MaxQVal - MinQVal) / 2), "0.00") & "kW/m2"
            ' Entries step down from 20 pixels in equal shares of the box height minus a
            ' DPI-scaled margin.
            Separat = 20 + ((frm_MELNENIX.DirectXPicBox.Height - (60 * Resolu)) * ((legend_index - 1) / LegendNum))

            ' The entry matching Maximum - Value + 1 of the scroll bar is drawn black; with
            ' Maximum 10 and Value 10, entry 1 is black.
            If legend_index = frm_MELNENIX.VerticalScrollBar.Maximum - frm_MELNENIX.VerticalScrollBar.Value + 1 Then
                Drawfont.DrawText(Nothing, ver, CInt(frm_MELNENIX.DirectXPicBox.Width - (80 * Resolu)), CInt(Separat), Drawing.Color.Black)
            Else
                Drawfont.DrawText(Nothing, ver, CInt(frm_MELNENIX.DirectXPicBox.Width - (80 * Resolu)), CInt(Separat), rgbVert(MinQVal + ((MaxQVal - MinQVal) / 2)))
            End If
        Next
        ' s holds the last entry's half-width, which is the same for every entry, so one line
        ' serves the whole legend.
        Drawfont.DrawText(Nothing, s, CInt(frm_MELNENIX.DirectXPicBox.Width - (140 * Resolu)), CInt(frm_MELNENIX.DirectXPicBox.Height - 40), Drawing.Color.Black)


    End Sub


    '*************************************************
    'Draws the perinter point
    '*************************************************
    Private Sub DrawPerimeterPoints()


        ' Points take the lit material's blue rather than vertex colours.
        Device.RenderState.Lighting = True
        Device.RenderState.PointSize = 10
        Dim mtrl As New Material
        mtrl.Ambient = Color.Blue
        mtrl.Diffuse = Color.Blue
        Device.Material = mtrl
        Device.VertexFormat = VertexFormats.Position
        ' Draws every solid vertex as a 10-pixel point from the stream Render bound just before.
        Device.DrawPrimitives(PrimitiveType.PointList, 0, UBound(SolidVerts) + 1)


    End Sub

    '***************************************************
    'Draws the lines
    '***************************************************
    Private Sub DrawLines()
        'draws the cell borders
        If frm_MELNENIX.chk_SubPanels.Checked Then
            ' Lines use a lit black material, not the vertex colours.
            Device.RenderState.Lighting = True
            Device.RenderState.PointSize = 1
            Dim mtrl As New Material
            mtrl.Ambient = Color.Black
            mtrl.Diffuse = Color.Black
            Device.Material = mtrl
            Device.VertexFormat = VertexFormats.Position
            ' A line list pairs consecutive vertices, so a cell's six slots, corners 0, 1, 2, 0,
            ' 3, 2, give the segments 0-1, 2-0 and 3-2.
            Device.DrawPrimitives(PrimitiveType.LineList, 0, CInt(UBound(RadVertsAll) / 2))
        End If

    End Sub

    '***************************************************
    'Draws the axis
    '***************************************************
    Private Sub DrawAxis()
        ' GridSpace is the Step of every grid loop below and must be positive, or those loops
        ' never finish.
        Dim GridSpace As Single = CC.AllData.AxisGridSize
        Dim GridLineSize As Single
        Dim GridMatMaterial As Material
        Dim GridMatWorld, matlocal As Matrix
        Dim GridY As Single
        Dim GridX As Single
        Dim GridZ As Single
        GridX = CC.AllData.GridAxis(0).Location
        GridY = CC.AllData.GridAxis(1).Location
        GridZ = CC.AllData.GridAxis(2).Location
        GridLineSize = CC.AllData.GridLineSize

        ' The grid runs from the configured origin to the geometry's maximum, and at least to the
        ' origin.
        AxisLimit.X.max = Math.Max(XYZmax(0), CC.AllData.Origin(0))
        AxisLimit.Y.max = Math.Max(XYZmax(1), CC.AllData.Origin(1))
        AxisLimit.Z.max = Math.Max(XYZmax(2), CC.AllData.Origin(2))
        AxisLimit.X.min = CC.AllData.Origin(0)
        AxisLimit.Y.min = CC.AllData.Origin(1)
        AxisLimit.Z.min = CC.AllData.Origin(2)
        ' Negated centres, so the bars, which are centred on the origin before translation, are
        ' shifted to sit over the span.
        AxisLimit.X.Mid = -(AxisLimit.X.min + ((AxisLimit.X.max - AxisLimit.X.min) / 2))
        AxisLimit.Y.Mid = -(AxisLimit.Y.min + ((AxisLimit.Y.max - AxisLimit.Y.min) / 2))
        AxisLimit.Z.Mid = -(AxisLimit.Z.min + ((AxisLimit.Z.max - AxisLimit.Z.min) / 2))
        Dim width(2) As Single
        width(0) = AxisLimit.X.max - AxisLimit.X.min
        width(1) = AxisLimit.Y.max - AxisLimit.Y.min
        width(2) = AxisLimit.Z.max - AxisLimit.Z.min

        ' Material colour, not vertex colour, drives the grid under lighting; black is restored at
        ' the end so later lit drawing starts from black.
        GridMatMaterial = New Material
        GridMatMaterial.Ambient = Color.FromArgb(CC.AllData.AxisColor)
        GridMatMaterial.Diffuse = Color.FromArgb(CC.AllData.AxisColor)
        Device.Material = GridMatMaterial
        Device.RenderState.Lighting = True
        ' A master switch over the three per-axis switches tested in the loop.
        If CC.AllData.AllAxisOnOff Then

            For a As Int32 = 0 To 2
                If a = 0 Then
                    If CC.AllData.GridAxis(0).AxisOnOff Then
                        ' The unit box becomes a bar GridLineSize thick and width(1) long along Z.
                        matlocal = Matrix.Scaling(GridLineSize, GridLineSize, width(1))
                        ' Origin X 0, maximum 12 and spacing 5 give bars at 0, 5 and 10; 15 is
                        ' past the limit.
                        For i As Single = AxisLimit.X.min To Math.Max(AxisLimit.X.max, 0) Step GridSpace
                            GridMatWorld = Matrix.Multiply(matlocal, Matrix.Translation(CSng(i), GridX, -AxisLimit.Y.Mid))
                            ' Shifts the bars by the geometry centres from InitializeAxisLookAt,
                            ' applied with Y and Z swapped and the Z centre negated.
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LookAt_.X.Mid, -LookAt_.Z.Mid, LookAt_.Y.Mid))
                            ' Rotated with the same spin as the scene but without the extra
                            ' quarter turn of pitch SetupMatrices adds.
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.RotationYawPitchRoll(SpinX, SpinY, 0))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LeftRight * -1, UpDown, Zoom))

                            Device.Transform.World = GridMatWorld
                            Axis.DrawSubset(0)
                        Next
                        matlocal = Matrix.Scaling(width(0), GridLineSize, GridLineSize)
                        For i As Single = AxisLimit.Y.min To Math.Max(AxisLimit.Y.max, 0) Step GridSpace
                            GridMatWorld = Matrix.Multiply(matlocal, Matrix.Translation(-AxisLimit.X.Mid, GridX, i))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LookAt_.X.Mid, -LookAt_.Z.Mid, LookAt_.Y.Mid))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.RotationYawPitchRoll(SpinX, SpinY, 0))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LeftRight * -1, UpDown, Zoom))

                            Device.Transform.World = GridMatWorld
                            Axis.DrawSubset(0)
                        Next
                    End If

                ElseIf a = 1 Then
                    If CC.AllData.GridAxis(1).AxisOnOff Then
                        matlocal = Matrix.Scaling(GridLineSize, width(2), GridLineSize)
                        For i As Single = AxisLimit.Y.min To Math.Max(AxisLimit.Y.max, 0) Step GridSpace
                            GridMatWorld = Matrix.Multiply(matlocal, Matrix.Translation(GridY, AxisLimit.Z.Mid, i))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LookAt_.X.Mid, -LookAt_.Z.Mid, LookAt_.Y.Mid))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.RotationYawPitchRoll(SpinX, SpinY, 0))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LeftRight * -1, UpDown, Zoom))

                            Device.Transform.World = GridMatWorld
                            Axis.DrawSubset(0)
                        Next
                        matlocal = Matrix.Scaling(GridLineSize, GridLineSize, width(1))
                        ' For Z the upper bound is the smaller of the maximum and 0: origin -10
                        ' with maximum 5 runs from -10 to 0.
                        For i As Single = AxisLimit.Z.min To Math.Min(AxisLimit.Z.max, 0) Step GridSpace
                            GridMatWorld = Matrix.Multiply(matlocal, Matrix.Translation(GridY, -i, -AxisLimit.Y.Mid))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LookAt_.X.Mid, -LookAt_.Z.Mid, LookAt_.Y.Mid))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.RotationYawPitchRoll(SpinX, SpinY, 0))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LeftRight * -1, UpDown, Zoom))

                            Device.Transform.World = GridMatWorld
                            Axis.DrawSubset(0)
                        Next
                    End If

                ElseIf a = 2 Then
                    If CC.AllData.GridAxis(2).AxisOnOff Then
                        matlocal = Matrix.Scaling(width(0), GridLineSize, GridLineSize)
                        For i As Single = AxisLimit.Z.min To Math.Min(AxisLimit.Z.max, 0) Step GridSpace
                            GridMatWorld = Matrix.Multiply(matlocal, Matrix.Translation(-AxisLimit.X.Mid, -i, GridZ))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LookAt_.X.Mid, -LookAt_.Z.Mid, LookAt_.Y.Mid))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.RotationYawPitchRoll(SpinX, SpinY, 0))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LeftRight * -1, UpDown, Zoom))

                            Device.Transform.World = GridMatWorld
                            Axis.DrawSubset(0)
                        Next
                        matlocal = Matrix.Scaling(GridLineSize, width(2), GridLineSize)
                        For i As Single = AxisLimit.X.min To Math.Max(AxisLimit.X.max, 0) Step GridSpace
                            GridMatWorld = Matrix.Multiply(matlocal, Matrix.Translation(i, AxisLimit.Z.Mid, GridZ))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LookAt_.X.Mid, -LookAt_.Z.Mid, LookAt_.Y.Mid))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.RotationYawPitchRoll(SpinX, SpinY, 0))
                            GridMatWorld = Matrix.Multiply(GridMatWorld, Matrix.Translation(LeftRight * -1, UpDown, Zoom))

                            Device.Transform.World = GridMatWorld
                            Axis.DrawSubset(0)
                        Next
                    End If
                End If

            Next

        End If

        ' Black is restored so lit drawing after the axes starts from a neutral material.
        GridMatMaterial.Ambient = Color.Black
        GridMatMaterial.Diffuse = Color.Black
        Device.Material = GridMatMaterial
    End Sub

    '***************************************************
    'draws the images
    '***************************************************
    Private Sub DrawImages()

        ' Images are drawn only when the form's checkbox is ticked.
        If frm_MELNENIX.chk_RenderImage.Checked Then
            ' Lighting is off because textured vertices carry no normals.
            Device.RenderState.Lighting = False

            For Each Panel As frm_Shapes.NewPanels In ImagePanels
                Try
                    ' A panel that fails here, for example one without a texture, is skipped by
                    ' the empty Catch and the rest still draw.
                    Device.SetTexture(0, Panel.ComplexWall.ImageTexture)
                    Device.SetStreamSource(0, vertexImageBuffer, 0)
                    Device.VertexFormat = CustomVertex.PositionTextured.Format
                    ' Two triangles from this panel's VertexStart, the six slots
                    ' OnCreateImageVertexBuffer filled for it.
                    Device.DrawPrimitives(PrimitiveType.TriangleList, Panel.ComplexWall.VertexStart, 2)

                    ' Texture stage states set after the draw affect the next panel's draw rather
                    ' than this one.
                    Device.TextureState.TextureState(0).AlphaArgument0 = TextureArgument.TextureColor
                    Device.TextureState.TextureState(0).AlphaArgument1 = TextureArgument.TextureColor
                    Device.TextureState.TextureState(0).AlphaArgument2 = TextureArgument.TextureColor
                    Device.TextureState.TextureState(0).AlphaOperation = TextureOperation.SelectArg1
                    Device.TextureState.TextureState(0).AlphaOperation = TextureOperation.Modulate
                Catch ex As Exception
                End Try
            Next
        End If

    End Sub
End Module
