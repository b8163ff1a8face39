''' <summary>
''' Holds one wall outline: a name, a picture path, an emitter flag that starts True, a list of X/Y
''' points, scale and offsets defaulting to 10, 10 and 300, a vertex start index and a Direct3D
''' texture.
''' </summary>
Public Class ComplexWall
    Public Name As String
    Public PicturePath As String
    Public Emitter As Boolean = True

    Public WallCoordinates As New List(Of Coordinate)

    <Serializable()>
    Public Structure Coordinate
        Public X As Double
        Public Y As Double

        Sub New(ByVal NewX As Single, ByVal NewY As Single)
            X = NewX
            Y = NewY
        End Sub
    End Structure

    Public Scale As Single = 10
    Public OffsetX As Integer = 10
    Public OffsetY As Integer = 300
    Public VertexStart As Integer
    Public ImageTexture As Microsoft.DirectX.Direct3D.Texture

End Class
