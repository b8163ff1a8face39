''' <summary>
''' Runs small cases through RunTest.RunCase and compares the average receiver flux that
''' RunTest.Average reads from the results text. Emitter is a 1 m square at z=0 at 1000 K, and
''' Receiver is a 1 m square at z=10 facing it. Each test adds or changes panels to show how shared
''' names, reversed facing, a solid blocker, transmissivity and FaceEmitter change that average.
''' </summary>
Public Class AnalysisTest
    Const Emitter As String = "<Type=Emitter,Geometry=0:0:0*0:1:0*1:1:0*1:0:0,Temp=1000,Divider=4,Name=Fire>"
    Const Receiver As String = "<Type=Receiver,Geometry=0:0:10*1:0:10*1:1:10*0:1:10,Divider=4,Name=Wall>"

    <Fact>
    Public Sub ReceiversSharingANameGiveOnePairOfLinesAndOneFacingAwayGetsNothing()
        Dim results As String = RunTest.RunCase(Emitter, Receiver,
                                                "<Type=Receiver,Geometry=1:0:10*2:0:10*2:1:10*1:1:10,Divider=4,Name=Wall>",
                                                "<Type=Receiver,Geometry=0:0:10*1:0:10*1:1:10*0:1:10,Divider=4,Name=Back,Reverse=T>")
        ' The two receivers named Wall are reported under the one upper-cased name, so each
        ' results line for WALL appears exactly once rather than once per panel.
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(results, "Av\. incident rad\. on receiver WALL").Count)
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(results, "Max\. rad\. on receiver WALL").Count)
        Assert.True(RunTest.Average(results, "WALL") > 0)
        ' Back is the same square as Wall, but Reverse=T turns it away from the emitter, so its
        ' average is exactly zero.
        Assert.Equal(0, RunTest.Average(results, "BACK"))
    End Sub

    <Fact>
    Public Sub ASolidPanelBetweenShadowsTheReceiverAndMovedAsideLetsTheFluxBack()
        ' The 3 m block at z=5 lies halfway between the two squares and covers both of them, from
        ' -1 to 2 in x and y, so with IsSolid it cuts all the flux to the wall.
        Dim shadowed As String = RunTest.RunCase(Emitter, Receiver, "<Type=Receiver,Geometry=-1:-1:5*2:-1:5*2:2:5*-1:2:5,Divider=1,Name=Block,IsSolid=True>")
        Assert.Equal(0, RunTest.Average(shadowed, "WALL"))
        ' Shifted to x 5..8, the same block no longer lies on any line from the emitter to the
        ' wall.
        Dim aside As String = RunTest.RunCase(Emitter, Receiver, "<Type=Receiver,Geometry=5:-1:5*8:-1:5*8:2:5*5:2:5,Divider=1,Name=Block,IsSolid=True>")
        Assert.True(RunTest.Average(aside, "WALL") > 0.1)
    End Sub

    <Fact>
    Public Sub TransmissivityLowersTheFluxAndAReceiverFacingAllEmittersTakesItFromBehind()
        Dim plain As Double = RunTest.Average(RunTest.RunCase(Emitter, Receiver), "WALL")
        ' IncludeTrans lives in the shared CC.AllData, so it is set back straight after the run,
        ' before any assert can fail and leave it on for later tests.
        CC.AllData.IncludeTrans = True
        Dim withTrans As Double = RunTest.Average(RunTest.RunCase(Emitter, Receiver), "WALL")
        CC.AllData.IncludeTrans = False
        ' With transmissivity included, the wall gets between 86% and 88% of the plain average.
        Assert.InRange(withTrans / plain, 0.86, 0.88)
        ' Reversed, the wall faces away, but FaceEmitter=True turns it toward the emitter, so it
        ' receives within 5% of the plain value.
        Dim behind As String = RunTest.RunCase(Emitter, "<Type=Receiver,Geometry=0:0:10*1:0:10*1:1:10*0:1:10,Divider=4,Name=Wall,Reverse=T,FaceEmitter=True>")
        Assert.InRange(RunTest.Average(behind, "WALL"), plain * 0.95, plain * 1.05)
    End Sub
End Class
