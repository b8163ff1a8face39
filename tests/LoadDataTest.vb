''' <summary>
''' Feeds panel lines to Load_Data and checks the global panel array P it fills, the messages it
''' raises for bad lines, and how a Complex Wall line is loaded into the frm_Shape editor. Main runs
''' first so the main window exists before anything is loaded. When a line fails, Load_Data returns
''' False and reports that line's zero-based index.
''' </summary>
Public Class LoadDataTest

    <Fact>
    Public Sub ReadsPanelsAndRefusesEmissivityAboveOne()
        Main()
        Dim lines() As String = {"<Type=Emitter,Geometry=0:0:1*0:1:1*1:1:1*1:0:1,Temp=1000,Emissivity=0.9,Divider=4,Name=fire>",
                                 "<Type=Receiver,Geometry=0:0:5*1:0:5*1:1:5*0:1:5,Name=wall>"}
        Assert.True(Load_Data(lines, True, Nothing))
        Assert.Equal(PanelInput.PanelType.Emitter, P(0).Type)
        Assert.Equal(PanelInput.PanelType.Receiver, P(1).Type)
        Assert.Equal(New Single() {0, 0, 1, 1}, P(0).x)
        Assert.Equal(New Single() {0, 1, 1, 0}, P(0).Y)
        ' Every z is stored negated: the receiver given at z=5 comes back with -5 at all four
        ' corners.
        Assert.Equal(New Single() {-5, -5, -5, -5}, P(1).z)
        Assert.Equal(1000.0F, P(0).T)
        Assert.Equal(0.9F, P(0).E)
        Assert.Equal(4, P(0).D)
        ' Panel names are stored upper-cased, so "fire" becomes FIRE.
        Assert.Equal("FIRE", P(0).Name)

        Dim ok As Boolean = True
        Answer(Sub() ok = Load_Data(New String() {"<Type=Emitter,Geometry=0:0:1*0:1:1*1:1:1*1:0:1,Emissivity=1.5>"}, True, Nothing))
        Assert.False(ok)
        Assert.Equal({"There is an error on panel line: 0"}, Messages)
    End Sub

    <Fact>
    Public Sub ReverseFlipsTheCornersDefaultsFillMissingFieldsAndBadFieldsNameThePanelLine()
        Main()
        Assert.True(Load_Data(New String() {"<Type=Receiver,Geometry=0:0:0*0:1:0*1:1:0*1:0:0,Reverse=T>"}, True, Nothing))
        ' Reverse=T reverses the x values of the corners, so 0,0,1,1 becomes 1,1,0,0, while Y is
        ' unchanged.
        Assert.Equal(New Single() {1, 1, 0, 0}, P(0).x)
        Assert.Equal(New Single() {0, 1, 1, 0}, P(0).Y)
        ' With no Temp, Emissivity or Divider given, the defaults are 298, 1 and 20, and IsSolid
        ' defaults to True.
        Assert.Equal({298.0F, 1.0F, 20.0F}, {P(0).T, P(0).E, P(0).D})
        Assert.True(P(0).IsSolid)

        Dim ok As Boolean = True
        For Each bad As String In {"<Type=Wall,Geometry=0:0:0*0:1:0*1:1:0*1:0:0>", "<Type=Emitter,Divider=0>", "<Type=Emitter,Geometry=0:0:0*0:1:0>"}
            Answer(Sub() ok = Load_Data(New String() {"<Type=Emitter,Geometry=0:0:0*0:1:0*1:1:0*1:0:0>", bad}, True, Nothing))
            Assert.False(ok)
            Assert.Equal({"There is an error on panel line: 1"}, Messages)
        Next
        Answer(Sub() ok = Load_Data(New String() {"<Type=Emitter,Colour=red>"}, True, Nothing))
        Assert.False(ok)
        ' An unknown key gets its own message, naming the key upper-cased, ahead of the usual line
        ' error.
        Assert.Equal({"An unrecognised input was found please correct:" & vbCr & "COLOUR", "There is an error on panel line: 0"}, Messages)
    End Sub

    <Fact>
    Public Sub AComplexWallLineFillsTheComplexWallEditor()
        Main()
        ' ImagePanels is cleared before and after the load, so the Single check sees only this
        ' wall and no image panel is left for other tests.
        ImagePanels.Clear()
        ' A Complex Wall line uses square brackets and spaced "key = value" pairs. Its Wall value
        ' lists x*y points joined by colons, so "0*0:2*0:2*3" gives the three points (0,0), (2,0)
        ' and (2,3).
        Assert.True(Load_Data(New String() {"[Type = Complex Wall, PictureFilePath = wall.png, Wall = 0*0:2*0:2*3, Z1 = 0, Z2 = 3, Scale = 50, OffsetX = 20, OffsetY = 200, Temp=800, Emissivity=0.9, Emitter=True, Divider=4, Reverse=False, Name = north]"}, True, Nothing))
        Assert.True(ComplexWallLoaded)
        With frm_Shape
            Assert.Equal(3, CType(.dataPoints.DataSource, DataTable).Rows.Count)
            ' Unlike panel names, the wall name comes back capitalised as "North" rather than
            ' upper-cased.
            Assert.Equal({"800", "0.9", "4", "North", "3"}, {.txtCW_Temp.Text, .txtCW_E.Text, .txtCW_D.Text, .txtCW_Name.Text, .txtCW_Z2.Text})
            Assert.Equal({50.0F, 20D, 200D}, {.PixelsPerm, .numOffsetX.Value, .numOffsetY.Value})
            Assert.True(.rad_CW_Emitter.Checked)
        End With
        ' The picture path is stored upper-cased.
        Assert.Equal("WALL.PNG", ImagePanels.Single.ComplexWall.PicturePath)
        ImagePanels.Clear()
    End Sub
End Class
