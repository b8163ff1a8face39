''' <summary>
''' Helpers that put panel lines into the main window, run them and read the results text, plus one
''' test that checks the computed flux against a hand estimate. RunCase presses Run and then, inside
''' the modal frm_Run dialog, presses its run button. Average pulls one receiver's average out of
''' the text that RunCase returns.
''' </summary>
Public Class RunTest

    ''' <summary>Puts the lines into the input box and runs them as Run, then Run in frm_Run, does.</summary>
    Friend Shared Function RunCase(ByVal ParamArray lines() As String) As String
        Dim f As frm_melnenixMain = Main()
        f.txtInput.Text = Join(lines, vbLf)
        Answer(Sub() f.cmdRun.PerformClick(), dialog:=Sub(d) CType(d, frm_Run).cmdRunCancel.PerformClick())
        Return f.txtResults.Text
    End Function

    Friend Shared Function Average(ByVal results As String, ByVal name As String) As Double
        ' The name must be upper-case, as the results print it. The number is taken as digits,
        ' dots and minus signs before "kW/m2".
        Dim m = Text.RegularExpressions.Regex.Match(results, "Av\. incident rad\. on receiver " & name & " = ([-0-9.]+)kW/m2")
        ' The results text is passed as the message, so a failed match shows what was printed.
        Assert.True(m.Success, results)
        Return CDbl(m.Groups(1).Value)
    End Function

    <Fact>
    Public Sub RunFillsResultsWithFluxOfFacingReceiver()
        Dim results As String = RunCase("<Type=Emitter,Geometry=0:0:0*0:1:0*1:1:0*1:0:0,Temp=1000,Emissivity=1,Divider=10,Name=Fire>",
                                        "<Type=Receiver,Geometry=0:0:10*1:0:10*1:1:10*0:1:10,Divider=10,Name=Wall>")
        ' A far-field estimate for a 1 m² emitter 10 m away: 5.67e-11 × (1000⁴ − 298⁴) / (π × 100)
        ' ≈ 56.25 / 314.16 ≈ 0.179 kW/m2. The computed average is accepted within ±10%.
        Dim expected As Double = 0.0000000000567 * (1000.0 ^ 4 - 298.0 ^ 4) / (Math.PI * 100)
        Assert.InRange(Average(results, "WALL"), expected * 0.9, expected * 1.1)
        Assert.Contains("Max. rad. on receiver WALL = ", results)
        Assert.Contains(Messages, Function(m) m.StartsWith("Setup & analysis time"))
        ' Divider=10 on the receiver gives 10 × 10 = 100 receiver points.
        Assert.Equal(100, A_data.NumRP)
    End Sub
End Class
