''' <summary>
''' Runs a case, then presses Plot with a centroid and checks the results table and chart series
''' against the receiver's sub-panel fluxes. Table reads the first two columns of the results grid
''' as "distance=flux" strings.
''' </summary>
Public Class PlotTest

    Private Shared Function Table() As String()
        Return CType(frm_MELNENIX.dataViewResults.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)) & "=" & CStr(r(1))).ToArray
    End Function

    <Fact>
    Public Sub PlotFillsBandsHalfAMetreApartWithPeakOrMeanFlux()
        ' Seen from the centroid (0,0,1), the centre of sub-panel (0,0) is 0.35 m away and the
        ' other three are 0.79, 0.79 and 1.06 m away. The first falls in the 0.5 band and the rest
        ' in the 1 band.
        RunTest.RunCase("<Type=Emitter,Geometry=0.5:0:0*0.5:1:0*1.5:1:0*1.5:0:0,Temp=1000,Divider=4>",
                        "<Type=Receiver,Geometry=0:0:1*1:0:1*1:1:1*0:1:1,Divider=2,Name=Wall>")
        Dim q = Panels(1).SubPanels
        Dim f As frm_melnenixMain = Main()
        ' The results table is shown first if it is hidden.
        If Not f.tbl_Results.Visible Then f.cmdShowResults.PerformClick()
        f.txt_X.Text = 0 : f.txt_Y.Text = 0 : f.txt_z.Text = 1
        f.cmd_Plot.PerformClick()
        Dim band1 As Double() = {q(0, 1).Q, q(1, 0).Q, q(1, 1).Q}
        Assert.Equal({"0.5=" & Format(q(0, 0).Q, "0.##"), "1=" & Format(band1.Max, "0.##")}, Table)
        Assert.Equal(New Double() {0.5, 1}, f.ChartMELNENIXResults.Charts(0).SeriesCollection(0).XValues)

        ' With PlotPeakFlux off, each band shows its mean instead of its peak. The setting is
        ' restored right away because it is shared.
        CC.AllData.PlotPeakFlux = False
        f.cmd_Plot.PerformClick()
        CC.AllData.PlotPeakFlux = True
        Assert.Equal({"0.5=" & Format(q(0, 0).Q, "0.##"), "1=" & Format(band1.Average, "0.##")}, Table)

        ' Leftover labels such as "X =" in any centroid box are refused before anything is
        ' plotted.
        f.txt_X.Text = "X ="
        Answer(Sub() f.cmd_Plot.PerformClick())
        Assert.Equal({"Please add numeric centroid data"}, Messages)
        f.txt_X.Text = 0 : f.txt_Y.Text = "Y ="
        Answer(Sub() f.cmd_Plot.PerformClick())
        Assert.Equal({"Please add numeric centroid data"}, Messages)
    End Sub
End Class
