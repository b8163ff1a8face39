' Stand-in for Managed DirectX (namespace Microsoft.DirectX.Direct3D). The device is a plain
' renderer stand-in: it keeps a bitmap as its back buffer, clears it, writes text into it and
' shows it on the control, and keeps every state it is given without drawing triangles.
' The ray/triangle test and the vertex buffers do real work.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.DirectX.Direct3D

    <Flags()> Public Enum ClearFlags
        Target = 1
        ZBuffer = 2
    End Enum
    Public Enum SwapEffect
        Discard = 1
    End Enum
    Public Enum DepthFormat
        D16 = 80
    End Enum
    Public Enum DeviceType
        Hardware = 1
    End Enum
    <Flags()> Public Enum CreateFlags
        SoftwareVertexProcessing = 32
    End Enum
    <Flags()> Public Enum Usage
        [WriteOnly] = 8
    End Enum
    Public Enum Pool
        [Default] = 0
    End Enum
    Public Enum Cull
        None = 1
    End Enum
    Public Enum LightType
        Directional = 3
    End Enum
    Public Enum PrimitiveType
        PointList = 1
        LineList = 2
        TriangleList = 4
    End Enum
    Public Enum Blend
        SourceAlpha = 5
        InvSourceAlpha = 6
    End Enum
    Public Enum TextureArgument
        TextureColor = 2
    End Enum
    Public Enum TextureOperation
        SelectArg1 = 2
        Modulate = 4
    End Enum
    Public Enum ImageFileFormat
        Png = 3
    End Enum
    Public Enum BackBufferType
        Mono = 0
    End Enum
    <Flags()> Public Enum VertexFormats
        Position = 2
        Normal = 16
        Diffuse = 64
        Texture1 = 256
    End Enum

    Public Class CustomVertex
        Public Structure PositionNormalColored
            Public Const Format As VertexFormats = VertexFormats.Position Or VertexFormats.Normal Or VertexFormats.Diffuse
            Public X, Y, Z, Nx, Ny, Nz As Single
            Public Color As Integer
        End Structure

        Public Structure PositionColored
            Public Const Format As VertexFormats = VertexFormats.Position Or VertexFormats.Diffuse
            Public X, Y, Z As Single
            Public Color As Integer
        End Structure

        Public Structure PositionTextured
            Public Const Format As VertexFormats = VertexFormats.Position Or VertexFormats.Texture1
            Public X, Y, Z, Tu, Tv As Single
        End Structure

        Public Structure PositionOnly
            Public X, Y, Z As Single

            Public Sub New(ByVal xvalue As Single, ByVal yvalue As Single, ByVal zvalue As Single)
                X = xvalue
                Y = yvalue
                Z = zvalue
            End Sub
        End Structure
    End Class

    Public Structure IntersectInformation
        Public Dist As Single
    End Structure

    Public Class Geometry
        ' Moller-Trumbore ray/triangle test; only hits ahead of rayPosition count, and Dist is the
        ' distance along rayDirection in units of its length.
        Public Shared Function IntersectTri(ByVal p0 As Vector3, ByVal p1 As Vector3, ByVal p2 As Vector3, ByVal rayPosition As Vector3, ByVal rayDirection As Vector3, ByRef intersectInformation As IntersectInformation) As Boolean
            Dim e1 As Vector3 = Vector3.Subtract(p1, p0)
            Dim e2 As Vector3 = Vector3.Subtract(p2, p0)
            Dim pv As Vector3 = Vector3.Cross(rayDirection, e2)
            Dim det As Single = Vector3.Dot(e1, pv)
            If Math.Abs(det) < 0.0000001 Then Return False
            Const edge As Single = 0.00001
            Dim tv As Vector3 = Vector3.Subtract(rayPosition, p0)
            Dim u As Single = Vector3.Dot(tv, pv) / det
            If u < -edge OrElse u > 1 + edge Then Return False
            Dim qv As Vector3 = Vector3.Cross(tv, e1)
            Dim v As Single = Vector3.Dot(rayDirection, qv) / det
            If v < -edge OrElse u + v > 1 + edge Then Return False
            Dim t As Single = Vector3.Dot(e2, qv) / det
            If t < 0 Then Return False
            intersectInformation.Dist = t
            Return True
        End Function
    End Class

    Public Class PresentParameters
        Public Windowed As Boolean
        Public SwapEffect As SwapEffect
        Public EnableAutoDepthStencil As Boolean
        Public AutoDepthStencilFormat As DepthFormat
    End Class

    Public Structure Material
        Public Ambient As Color
        Public Diffuse As Color
    End Structure

    Public Class Light
        Public Type As LightType
        Public Diffuse As Color
        Public Direction As Vector3
        Public Enabled As Boolean
    End Class

    ' Lights(index) and TextureState(index): each index keeps its own state object.
    Public Class StateCollection(Of T As New)
        Private ReadOnly items As New Dictionary(Of Integer, T)

        Default Public ReadOnly Property Item(ByVal index As Integer) As T
            Get
                If Not items.ContainsKey(index) Then items(index) = New T
                Return items(index)
            End Get
        End Property
    End Class

    Public Class RenderStateManager
        Public CullMode As Cull
        Public Lighting As Boolean
        Public Ambient As Color
        Public AlphaBlendEnable As Boolean
        Public SourceBlend As Blend
        Public DestinationBlend As Blend
        Public PointSize As Single
    End Class

    Public Class Transforms
        Public World As Matrix
        Public View As Matrix
        Public Projection As Matrix
    End Class

    Public Class TextureStateManager
        Public AlphaArgument0 As TextureArgument
        Public AlphaArgument1 As TextureArgument
        Public AlphaArgument2 As TextureArgument
        Public AlphaOperation As TextureOperation
    End Class

    Public Class TextureStateManagerCollection
        Public ReadOnly TextureState As New StateCollection(Of TextureStateManager)
    End Class

    Public Class Surface
        Public ReadOnly Bitmap As Bitmap

        Public Sub New(ByVal image As Bitmap)
            Bitmap = image
        End Sub
    End Class

    Public Class Texture
    End Class

    Public Class Sprite
    End Class

    Public Class Device
        Implements IDisposable

        Private ReadOnly target As Control
        Friend ReadOnly BackBuffer As Bitmap
        Public ReadOnly RenderState As New RenderStateManager
        Public ReadOnly Lights As New StateCollection(Of Light)
        Public ReadOnly Transform As New Transforms
        Public ReadOnly TextureState As New TextureStateManagerCollection
        Public Material As Material
        Public VertexFormat As VertexFormats

        ''' <summary>
        ''' Only renderWindow is used here. The adapter, device type, flags and presentation
        ''' parameters are ignored, and the back buffer takes the control's size at this moment.
        ''' Managed DirectX instead uses them to set up the swap chain and depth buffer.
        ''' </summary>
        Public Sub New(ByVal adapter As Integer, ByVal deviceType As DeviceType, ByVal renderWindow As Control, ByVal behaviorFlags As CreateFlags, ByVal ParamArray presentationParameters() As PresentParameters)
            target = renderWindow
            BackBuffer = New Bitmap(Math.Max(renderWindow.Width, 1), Math.Max(renderWindow.Height, 1))
        End Sub

        Public Sub Clear(ByVal flags As ClearFlags, ByVal color As Color, ByVal zdepth As Single, ByVal stencil As Integer)
            ' Only the Target flag has any effect, because this stub has no depth or stencil
            ' buffer. zdepth and stencil are ignored, whereas Direct3D also clears those buffers
            ' when asked.
            If (flags And ClearFlags.Target) = 0 Then Exit Sub
            Using g As Graphics = Graphics.FromImage(BackBuffer)
                g.Clear(color)
            End Using
        End Sub

        Public Sub BeginScene()
        End Sub

        Public Sub EndScene()
        End Sub

        ' Shows the back buffer on the control as its background picture, so it stays when the
        ' control repaints.
        Public Sub Present()
            Dim old As Image = target.BackgroundImage
            target.BackgroundImage = New Bitmap(BackBuffer)
            If old IsNot Nothing Then old.Dispose()
        End Sub

        Public Function GetBackBuffer(ByVal swapChain As Integer, ByVal backBuffer As Integer, ByVal type As BackBufferType) As Surface
            Return New Surface(Me.BackBuffer)
        End Function

        Public Sub SetStreamSource(ByVal streamNumber As Integer, ByVal streamData As VertexBuffer, ByVal offsetInBytes As Integer)
        End Sub

        Public Sub SetTexture(ByVal stage As Integer, ByVal texture As Texture)
        End Sub

        ''' <summary>
        ''' Draws nothing here, and SetStreamSource and SetTexture do nothing either. A frame
        ''' therefore shows only the cleared colour and any text, whereas Direct3D rasterizes the
        ''' vertices.
        ''' </summary>
        Public Sub DrawPrimitives(ByVal primitiveType As PrimitiveType, ByVal startVertex As Integer, ByVal primitiveCount As Integer)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            BackBuffer.Dispose()
        End Sub
    End Class

    Public Class VertexBuffer
        Implements IDisposable

        Private ReadOnly data As Array

        Public Event Created As EventHandler

        Public Sub New(ByVal typeVertexType As Type, ByVal numVerts As Integer, ByVal device As Device, ByVal usage As Usage, ByVal vertexFormat As VertexFormats, ByVal pool As Pool)
            data = Array.CreateInstance(typeVertexType, numVerts)
        End Sub

        ' Hands out the buffer's own array, the same one at every lock.
        Public Function Lock(ByVal offsetToLock As Integer, ByVal flags As Integer) As Array
            Return data
        End Function

        Public Sub Unlock()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Font
        Implements IDisposable

        Private ReadOnly device As Device
        Private ReadOnly face As System.Drawing.Font

        Public Sub New(ByVal device As Device, ByVal font As System.Drawing.Font)
            Me.device = device
            face = font
        End Sub

        ' Writes the text into the device's back buffer.
        Public Function DrawText(ByVal sprite As Sprite, ByVal text As String, ByVal x As Integer, ByVal y As Integer, ByVal color As Color) As Integer
            Using g As Graphics = Graphics.FromImage(device.BackBuffer), b As New SolidBrush(color)
                g.DrawString(text, face, b, x, y)
            End Using
            Return 0
        End Function

        Public Sub OnLostDevice()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Mesh
        ''' <summary>
        ''' Returns an empty mesh, and DrawSubset draws nothing. Direct3D instead builds box
        ''' geometry of the given width, height and depth.
        ''' </summary>
        Public Shared Function Box(ByVal device As Device, ByVal width As Single, ByVal height As Single, ByVal depth As Single) As Mesh
            Return New Mesh
        End Function

        Public Sub Dispose()
        End Sub

        Public Sub DrawSubset(ByVal attributeID As Integer)
        End Sub
    End Class

    Public Class TextureLoader
        Public Shared Function FromFile(ByVal device As Device, ByVal srcFile As String) As Texture
            ' Loads the picture, so a missing or bad file throws as it would for a real texture.
            Using picture As New Bitmap(srcFile)
                Return New Texture
            End Using
        End Function
    End Class

    Public Class SurfaceLoader
        Public Shared Sub Save(ByVal destFile As String, ByVal destFormat As ImageFileFormat, ByVal srcSurface As Surface)
            ' Always writes PNG and ignores destFormat, whereas Direct3D saves in the requested
            ' format.
            srcSurface.Bitmap.Save(destFile, Imaging.ImageFormat.Png)
        End Sub
    End Class

End Namespace
