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
        Assert.Equal(New Single() {-5, -5, -5, -5}, P(1).z)
        Assert.Equal(1000.0F, P(0).T)
        Assert.Equal(0.9F, P(0).E)
        Assert.Equal(4, P(0).D)
        Assert.Equal("FIRE", P(0).Name)

        Dim ok As Boolean = True
        Answer(Sub() ok = Load_Data(New String() {"<Type=Emitter,Geometry=0:0:1*0:1:1*1:1:1*1:0:1,Emissivity=1.5>"}, True, Nothing))
        Assert.False(ok)
        Assert.Equal({"There is an error on panel line: 0"}, Messages)
    End Sub
End Class
