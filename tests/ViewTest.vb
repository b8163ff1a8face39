Imports System.Reflection
Imports Microsoft.DirectX.Direct3D

Public Class ViewTest
    ''' <summary>
    ''' Emitter tag reused by every render test: a unit square in the z = 0 plane with Divider=1.
    ''' </summary>
    Const Emitter As String = "<Type=Emitter,Geometry=0:0:0*0:1:0*1:1:0*1:0:0,Temp=1000,Divider=1>"

    ''' <summary>
    ''' Calls a non-public instance handler such as OnMouseMove by name, so events can be fired
    ''' without user input; a misspelt name makes GetMethod return Nothing and Invoke throw.
    ''' </summary>
    Friend Shared Sub Raise(ByVal target As Control, ByVal handler As String, ByVal e As EventArgs)
        target.GetType.GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub RenderFillsTheVertexBufferFromThePanelsAndTheMouseTurnsTheView()
        Dim f As frm_melnenixMain = Main()
        f.txtInput.Text = Emitter & vbLf & "<Type=Receiver,Geometry=0:0:10*1:0:10*1:1:10*0:1:10>"
        f.cmdRender.PerformClick()
        Assert.Equal(runningMode.Geo_Render, currentApp)
        Dim v As CustomVertex.PositionNormalColored() = vertexBuffer.Lock(0, 0)
        ' Six vertices per undivided panel (two triangles), so two panels give 12.
        Assert.Equal(12, v.Length)
        ' Vertex 7 is the receiver's second corner, 1:0:10, stored with its z negated.
        Assert.Equal({1.0F, 0.0F, -10.0F}, {v(7).X, v(7).Y, v(7).Z})
        Assert.Equal({RGB(0, 0, 255), RGB(0, 255, 0)}, {v(0).Color, v(6).Color})
        Assert.Equal({1.0F, 1.0F, 0.0F}, XYZmax)
        ' The bounds are taken after negation, so the receiver at z = 10 sets the minimum z of
        ' -10.
        Assert.Equal({0.0F, 0.0F, -10.0F}, XYZmin)

        Dim spin As Single = SpinX
        Raise(f.DirectXPicBox, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 10, 10, 0))
        ' A 40-pixel drag with the left button held must change SpinX.
        Raise(f.DirectXPicBox, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 50, 10, 0))
        Assert.NotEqual(spin, SpinX)
        ' Keys pressed on the window turn it too; a letter is no error.
        spin = SpinX
        ' Left adds exactly one SpinRad step to SpinX.
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Left))
        Raise(f, "OnKeyPress", New KeyPressEventArgs("b"c))
        Assert.Equal(spin + SpinRad, SpinX)
    End Sub

    <Fact>
    Public Sub TheScrollBarPaintsTheVerticesOfItsFluxBandBlackAndCopyTakesThePicture()
        RunTest.RunCase(Emitter, "<Type=Receiver,Geometry=0:0:5*1:0:5*1:1:5*0:1:5,Divider=1,Name=Near>",
                        "<Type=Receiver,Geometry=0:0:10*1:0:10*1:1:10*0:1:10,Divider=1,Name=Far>")
        Dim f As frm_melnenixMain = Main()
        f.VerticalScrollBar.Value = f.VerticalScrollBar.Minimum
        Raise(f.VerticalScrollBar, "OnScroll", EventArgs.Empty)
        Dim v As CustomVertex.PositionColored() = vertexRadBuffer.Lock(0, 0)
        Dim black As Integer = Color.Black.ToArgb
        Assert.Equal(18, v.Length)
        ' Three panels give 18 vertices; at the minimum only indices 6 to 11, the Near receiver's
        ' six, are painted black.
        Assert.Equal(Enumerable.Range(6, 6), Enumerable.Range(0, 18).Where(Function(i) v(i).Color = black))

        ' Each sub-panel's sixth vertex copies its third and is painted with it in every band.
        RunTest.RunCase(Emitter, "<Type=Receiver,Geometry=0:0:1*3:0:1*3:3:1*0:3:1,Divider=3,Name=Wall>")
        v = vertexRadBuffer.Lock(0, 0)
        ' Divider=3 splits the wall into 3 by 3 = 9 sub-panels, hence k from 0 to 8.
        For value As Integer = f.VerticalScrollBar.Minimum To f.VerticalScrollBar.Maximum
            f.VerticalScrollBar.Value = value
            Raise(f.VerticalScrollBar, "OnScroll", EventArgs.Empty)
            For k As Integer = 0 To 8
                Assert.Equal(v(6 * k + 2).Color, v(6 * k + 5).Color)
            Next
        Next

        ' Clearing first makes ContainsImage prove that Copy put the picture there.
        Clipboard.Clear()
        f.cmdCopy.PerformClick()
        Assert.True(Clipboard.ContainsImage)
    End Sub

    <Fact>
    Public Sub ColourBarsRunFromTransparentAtTheMinimumToYellowAtTheMaximum()
        Main()
        Q_Min = 2 : Q_Max = 12
        Dim bars As New List(Of Color)
        For Each bar As Integer In {0, 1, 2}
            CC.AllData.ColorBar = bar
            ' 4.5 lies a quarter of the way from 2 to 12, so the colour channels land at 0.25 ×
            ' 255 ≈ 64 and 0.75 × 255 ≈ 191.
            bars.Add(rgbVert(4.5))
        Next
        Assert.Equal({Color.FromArgb(64, 0, 191), Color.FromArgb(64, 191, 0), Color.FromArgb(0, 191, 255)}, bars)
        Assert.Equal(Color.Yellow, rgbVert(12))
        Assert.Equal(Color.Transparent, rgbVert(2))
        CC.AllData.MakeTransparent = False
        Assert.NotEqual(Color.Transparent, rgbVert(2))
        ' Restores the shared settings so later tests start from the defaults.
        CC.AllData = New Save_2.Data
    End Sub
End Class
