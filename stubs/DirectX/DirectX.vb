' Stand-in for Managed DirectX (namespace Microsoft.DirectX): the vector and matrix math the
' program calls, with the usual left-handed, row-vector formulas.
Imports System.Math

Namespace Microsoft.DirectX

    Public Structure Vector3
        Public X As Single
        Public Y As Single
        Public Z As Single

        Public Sub New(ByVal valueX As Single, ByVal valueY As Single, ByVal valueZ As Single)
            X = valueX
            Y = valueY
            Z = valueZ
        End Sub

        Public Shared Function Add(ByVal left As Vector3, ByVal right As Vector3) As Vector3
            Return New Vector3(left.X + right.X, left.Y + right.Y, left.Z + right.Z)
        End Function

        Public Shared Function Subtract(ByVal left As Vector3, ByVal right As Vector3) As Vector3
            Return New Vector3(left.X - right.X, left.Y - right.Y, left.Z - right.Z)
        End Function

        Public Shared Function Multiply(ByVal source As Vector3, ByVal f As Single) As Vector3
            Return New Vector3(source.X * f, source.Y * f, source.Z * f)
        End Function

        Public Shared Function Cross(ByVal left As Vector3, ByVal right As Vector3) As Vector3
            Return New Vector3(left.Y * right.Z - left.Z * right.Y, left.Z * right.X - left.X * right.Z, left.X * right.Y - left.Y * right.X)
        End Function

        Public Shared Function Dot(ByVal left As Vector3, ByVal right As Vector3) As Single
            Return left.X * right.X + left.Y * right.Y + left.Z * right.Z
        End Function

        Public Shared Function Length(ByVal source As Vector3) As Single
            Return CSng(Sqrt(Dot(source, source)))
        End Function

        Public Shared Function Normalize(ByVal source As Vector3) As Vector3
            Dim l As Single = Length(source)
            If l = 0 Then Return source
            Return Multiply(source, 1 / l)
        End Function
    End Structure

    Public Structure Matrix
        Public M11, M12, M13, M14 As Single
        Public M21, M22, M23, M24 As Single
        Public M31, M32, M33, M34 As Single
        Public M41, M42, M43, M44 As Single

        Private Shared Function FromRows(ByVal v() As Single) As Matrix
            Dim m As Matrix
            m.M11 = v(0) : m.M12 = v(1) : m.M13 = v(2) : m.M14 = v(3)
            m.M21 = v(4) : m.M22 = v(5) : m.M23 = v(6) : m.M24 = v(7)
            m.M31 = v(8) : m.M32 = v(9) : m.M33 = v(10) : m.M34 = v(11)
            m.M41 = v(12) : m.M42 = v(13) : m.M43 = v(14) : m.M44 = v(15)
            Return m
        End Function

        Private Function ToRows() As Single()
            Return New Single() {M11, M12, M13, M14, M21, M22, M23, M24, M31, M32, M33, M34, M41, M42, M43, M44}
        End Function

        Public Shared Function Translation(ByVal offset As Vector3) As Matrix
            Return Translation(offset.X, offset.Y, offset.Z)
        End Function

        Public Shared Function Translation(ByVal x As Single, ByVal y As Single, ByVal z As Single) As Matrix
            Return FromRows(New Single() {1, 0, 0, 0, 0, 1, 0, 0, 0, 0, 1, 0, x, y, z, 1})
        End Function

        Public Shared Function Scaling(ByVal x As Single, ByVal y As Single, ByVal z As Single) As Matrix
            Return FromRows(New Single() {x, 0, 0, 0, 0, y, 0, 0, 0, 0, z, 0, 0, 0, 0, 1})
        End Function

        ' Roll about Z, then pitch about X, then yaw about Y.
        Public Shared Function RotationYawPitchRoll(ByVal yaw As Single, ByVal pitch As Single, ByVal roll As Single) As Matrix
            Dim cr As Single = CSng(Cos(roll)), sr As Single = CSng(Sin(roll))
            Dim cp As Single = CSng(Cos(pitch)), sp As Single = CSng(Sin(pitch))
            Dim cy As Single = CSng(Cos(yaw)), sy As Single = CSng(Sin(yaw))
            Dim z As Matrix = FromRows(New Single() {cr, sr, 0, 0, -sr, cr, 0, 0, 0, 0, 1, 0, 0, 0, 0, 1})
            Dim x As Matrix = FromRows(New Single() {1, 0, 0, 0, 0, cp, sp, 0, 0, -sp, cp, 0, 0, 0, 0, 1})
            Dim y As Matrix = FromRows(New Single() {cy, 0, -sy, 0, 0, 1, 0, 0, sy, 0, cy, 0, 0, 0, 0, 1})
            Return Multiply(Multiply(z, x), y)
        End Function

        Public Shared Function Multiply(ByVal left As Matrix, ByVal right As Matrix) As Matrix
            Dim a() As Single = left.ToRows(), b() As Single = right.ToRows()
            Dim r(15) As Single
            For i As Integer = 0 To 3
                For j As Integer = 0 To 3
                    For k As Integer = 0 To 3
                        r(i * 4 + j) += a(i * 4 + k) * b(k * 4 + j)
                    Next
                Next
            Next
            Return FromRows(r)
        End Function

        Public Shared Function LookAtLH(ByVal cameraPosition As Vector3, ByVal cameraTarget As Vector3, ByVal cameraUpVector As Vector3) As Matrix
            Dim za As Vector3 = Vector3.Normalize(Vector3.Subtract(cameraTarget, cameraPosition))
            Dim xa As Vector3 = Vector3.Normalize(Vector3.Cross(cameraUpVector, za))
            Dim ya As Vector3 = Vector3.Cross(za, xa)
            Return FromRows(New Single() {xa.X, ya.X, za.X, 0, xa.Y, ya.Y, za.Y, 0, xa.Z, ya.Z, za.Z, 0,
                -Vector3.Dot(xa, cameraPosition), -Vector3.Dot(ya, cameraPosition), -Vector3.Dot(za, cameraPosition), 1})
        End Function

        Public Shared Function PerspectiveFovLH(ByVal fieldOfViewY As Single, ByVal aspectRatio As Single, ByVal znearPlane As Single, ByVal zfarPlane As Single) As Matrix
            Dim ys As Single = CSng(1 / Tan(fieldOfViewY / 2))
            Dim q As Single = zfarPlane / (zfarPlane - znearPlane)
            Return FromRows(New Single() {ys / aspectRatio, 0, 0, 0, 0, ys, 0, 0, 0, 0, q, 1, 0, 0, -znearPlane * q, 0})
        End Function
    End Structure

    Public Class DirectXException
        Inherits Exception

        Public Property ErrorString As String
    End Class

End Namespace
