''' <summary>
''' Holds one panel's input: a type (emitter, receiver or complex wall), four corner vertices at
''' indices 0 to 3 of x, Y and z, a name, and flags.
''' </summary>
Public Class PanelInput
    Public Type As PanelType
    'Vertex Data
    Public x(3), Y(3), z(3) As Single

    Public T, E As Single
    Public Trans As Single
    Public Name As String
    Public D As Int32
    Public r As Boolean

    Public FaceEmitter As Boolean
    Public IsSolid As Boolean

    Public Enum PanelType
        Emitter = 0
        Receiver = 1
        ComplexWall = 2
    End Enum

End Class
