' A scrollable control that draws an image scaled by a zoom factor. Setting Image or Zoom resizes
' the scroll area to the image size times the zoom, then repaints. OnPaint scales by the zoom,
' shifts by the scroll position and draws the whole image at its pixel size. A new interpolation
' mode takes effect at the next repaint.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class ZoomPicBox
    Inherits ScrollableControl

    Private aImage As Image
    Public _zoom As Single = 1.0F
    Private aInterpolationMode As InterpolationMode = InterpolationMode.High

    Public Property Image() As Image
        Get
            Return aImage
        End Get
        Set(ByVal value As Image)
            aImage = value
            UpdateScaleFactor()
            Invalidate()
        End Set
    End Property

    Public Property Zoom() As Single
        Get
            Return _zoom
        End Get
        Set(ByVal value As Single)
            ' Zoom is clamped to at least 0.00001, so zero or a negative value never reaches the
            ' divisions by _zoom in OnPaint.
            If value < 0 OrElse value < 0.00001 Then
                value = 0.00001F
            End If
            _zoom = value
            UpdateScaleFactor()
            Invalidate()
        End Set
    End Property

    Private Sub UpdateScaleFactor()
        If aImage Is Nothing Then
            AutoScrollMargin = Size
            AutoScrollMinSize = Size.Empty
        Else
            ' Adding 0.5 before CInt rounds the scaled size. For example, a 101-pixel-wide image
            ' at zoom 0.5 gives 50.5 + 0.5 = 51, so the scroll area covers the last half pixel.
            AutoScrollMinSize = New Size(CInt(aImage.Width * _zoom + 0.5F), CInt(aImage.Height * _zoom + 0.5F))
        End If
    End Sub

    Public Property InterpolationMode() As InterpolationMode
        Get
            Return aInterpolationMode
        End Get
        Set(ByVal value As InterpolationMode)
            aInterpolationMode = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        If aImage Is Nothing Then
            MyBase.OnPaintBackground(e)
        Else
            Dim mtx As New Matrix(_zoom, 0, 0, _zoom, 0, 0)
            ' AutoScrollPosition is negative once scrolled. Translate prepends to the scale by
            ' default, so a point maps to (x + pos / zoom) * zoom = x * zoom + pos, which moves
            ' the image by exactly the scroll offset in screen pixels.
            mtx.Translate(AutoScrollPosition.X / _zoom, AutoScrollPosition.Y / _zoom)
            e.Graphics.Transform = mtx
            e.Graphics.InterpolationMode = aInterpolationMode
            e.Graphics.DrawImage(aImage, _
              New Rectangle(0, 0, aImage.Width, aImage.Height), _
              0, 0, aImage.Width, aImage.Height, GraphicsUnit.Pixel)
            MyBase.OnPaint(e)
        End If
    End Sub

    Public Sub New()
        ' These styles route all painting through OnPaint into an off-screen buffer, and
        ' ResizeRedraw repaints the whole control on every resize.
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.DoubleBuffer, True)
        AutoScroll = True
    End Sub

End Class
