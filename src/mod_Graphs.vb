' Builds a flux-versus-distance profile for receiver sub-panels around a centroid the user enters,
' then shows it both as a grid and as an Office chart. PlotData checks the input and calls
' GetData, which rebuilds the module-level TableData as half-metre distance bands. PlotData then
' binds a DataTable made from TableData. Load_Graph must run before Show_Graph: it sizes Xvals_A
' and Yvals_A to TableData and creates the series that Show_Graph fills with literal values.
Imports System.Math
Imports System.Windows.Forms
Imports Microsoft.DirectX
Imports Microsoft.DirectX.Direct3D
Imports Microsoft.Office.Interop.Owc11
Imports System.Linq
Module mod_Graphs
    ''' <summary>
    ''' Shared by every method here and cleared at the start of each GetData call. It holds one
    ''' entry per non-empty distance band, in ascending distance order.
    ''' </summary>
    Dim TableData As New List(Of PlotResults)
    Private Structure PlotResults
        Public Q As Single
        Public m As Single
    End Structure
    ''' <summary>
    ''' Load_Graph resizes these to TableData's count, and Show_Graph fills them with band distances
    ''' and fluxes.
    ''' </summary>
    Public Xvals_A, Yvals_A As Object
    Public Sub PlotData(ByVal aDataGridView As DataGridView, ByVal aChart As AxMicrosoft.Office.Interop.Owc11.AxChartSpace, ByVal X As String, ByVal Y As String, ByVal Z As String)
        ' Or evaluates all three checks, so any non-numeric coordinate stops the routine before
        ' any state changes.
        If IsNumeric(X) = False Or IsNumeric(Y) = False Or IsNumeric(Z) = False Then
            MsgBox("Please add numeric centroid data")
            Exit Sub
        End If
        Try
            Dim Centroid As New CustomVertex.PositionOnly(CSng(X), CSng(Y), CSng(Z))
            GetData(Centroid)
            Dim DataTable As New DataTable

            DataTable.Columns.Add(New DataColumn("Distance (m)"))
            DataTable.Columns.Add(New DataColumn("Flux (kW/m2)"))
            With DataTable
                Dim Row As DataRow
                Dim RowString As String
                For x1 = 0 To TableData.Count - 1
                    Row = .NewRow
                    RowString = TableData(x1).m
                    Row(0) = RowString
                    ' Flux is shown with at most two decimals, for example 12.3456 becomes
                    ' "12.35". Distance is written as it stands.
                    RowString = Format(TableData(x1).Q, "0.##")
                    Row(1) = RowString
                    .Rows.Add(Row)
                Next
            End With

            aDataGridView.DataSource = DataTable

            Load_Graph(aChart)
            Show_Graph(aChart)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Measures each receiver sub-panel against the centroid and sorts the results ascending. It
    ''' then walks the sorted list once, grouping entries into bands centred on 0, 0.5, 1.0 and so
    ''' on.
    ''' </summary>
    Public Sub GetData(ByVal Centroid As CustomVertex.PositionOnly)
        TableData.Clear()
        '=====================================================================
        Dim Dist As New List(Of PlotResults)
        '=====================================================================
        For Each Panel In Panels
            If Panel.Type = MELNENIX.cls_PanelModel.PanelType.Reciever Then
                For Each aSubPanel In Panel.SubPanelList
                    Dim TempData As New PlotResults
                    TempData.m = DistanceToPanel(aSubPanel, Centroid)
                    TempData.Q = CSng(aSubPanel.Q)
                    Dist.Add(TempData)
                Next
            End If
        Next
        ' The band loop needs ascending order. Because Distance only grows, an entry below the
        ' current band would never match, and x1 would never advance past it.
        Dist.Sort(AddressOf SortByDistance)
        '======================================================================
        Dim SumQ As Single
        Dim SubPanelCount As Integer
        Dim Delta As Single = 0.5
        Dim Distance As Single
        Dim Peak As Single

        ' x1 only moves forward, so each sub-panel lands in exactly one band, and the outer loop
        ' ends once all are consumed.
        Dim x1 As Integer = 0
        Do While x1 <= Dist.Count - 1
            SumQ = 0
            SubPanelCount = 0
            Peak = 0
            ' Each outer pass covers one half-metre band centred on Distance (0, 0.5, 1.0, ...),
            ' taking sorted entries with m from Distance-0.25 up to, not including, Distance+0.25.
            ' For example, 0.6 falls in the band centred on 0.5.
            Do While x1 <= Dist.Count - 1 AndAlso (Dist(x1).m >= Distance - Delta / 2 And _
                        Dist(x1).m < Distance + Delta / 2)

                SumQ += Dist(x1).Q
                If Dist(x1).Q > Peak Then Peak = Dist(x1).Q

                SubPanelCount += 1
                x1 += 1
            Loop

            ' Empty bands add no row. Entries at 0.1 and 1.2 give rows at 0 and 1.0 only, because
            ' 1.2 lies in the 0.75 to 1.25 band.
            If SubPanelCount > 0 Then
                Dim TempData As New PlotResults
                TempData.m = Distance
                ' The setting picks the band's maximum or its mean. For band fluxes 4 and 6, the
                ' maximum gives 6 and the mean gives 5.
                If CC.AllData.PlotPeakFlux Then
                    TempData.Q = Peak
                Else
                    TempData.Q = SumQ / SubPanelCount
                End If
                TableData.Add(TempData)
            End If

            ' Steps of 0.5 are exact in binary floating point, so band centres do not drift over
            ' many passes.
            Distance += Delta
        Loop

    End Sub
    ''' <summary>
    ''' Comparison for List.Sort that orders entries by ascending distance m.
    ''' </summary>
    Private Function SortByDistance(ByVal A As PlotResults, ByVal B As PlotResults) As Integer
        If A.m > B.m Then
            Return 1
        ElseIf A.m < B.m Then
            Return -1
        ElseIf A.m = B.m Then
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Averages the centroid's distance to the sub-panel's two C_tri points. Distances of 3 and 5
    ''' give 4. Only the panel points have Z negated.
    ''' </summary>
    Private Function DistanceToPanel(ByVal aPanel As cls_PanelModel.subPanel, ByVal Centroid As CustomVertex.PositionOnly) As Single
        Dim DistArray(1) As Single
        For x1 = 0 To 1
            Dim C_Tri As New Vector3(aPanel.C_tri(x1).X, aPanel.C_tri(x1).Y, -aPanel.C_tri(x1).Z)
            Dim distVec = Vector3.Subtract(C_Tri, New Vector3(Centroid.X, Centroid.Y, Centroid.Z))
            DistArray(x1) = Vector3.Length(distVec)
        Next
        Return (DistArray(0) + DistArray(1)) / 2

    End Function
    Public Sub Load_Graph(ByVal aChart As AxMicrosoft.Office.Interop.Owc11.AxChartSpace)
        ' An empty TableData gives an upper bound of -1, which VB treats as a zero-length array.
        ReDim Xvals_A(TableData.Count - 1)
        ReDim Yvals_A(TableData.Count - 1)
        Try
            With aChart
                ' Clearing first removes earlier charts, so Charts(0) below always refers to the
                ' chart added here.
                .Clear()

                .Charts.Add()
                Dim varConstants = .Constants
                ' Add a series to the first chart.
                .Charts(0).SeriesCollection.Add()
                '===========2D plot========================================
                .Charts(0).SeriesCollection(0).Type = ChartChartTypeEnum.chChartTypeScatterLine
                .Charts(0).Axes(varConstants.chAxisPositionLeft).HasTickLabels = True
                .Charts(0).Axes(varConstants.chAxisPositionLeft).HasMajorGridlines = False
                ' The flux axis always starts at zero, and its maximum follows the data.
                .Charts(0).Axes(varConstants.chAxisPositionLeft).Scaling.Minimum = 0
                .Charts(0).Axes(varConstants.chAxisPositionLeft).HasTitle = True
                .Charts(0).Axes(varConstants.chAxisPositionLeft).Scaling.HasAutoMaximum = True
                .Charts(0).Axes(varConstants.chAxisPositionLeft).Title.Caption = "Radiation Flux (kW/m2)"
                .Charts(0).Axes(varConstants.chAxisPositionBottom).HasMajorGridlines = False
                .Charts(0).Axes(varConstants.chAxisPositionBottom).HasTitle = True
                .Charts(0).Axes(varConstants.chAxisPositionBottom).Title.Caption = "Distance (m)"
                .Charts(0).Axes(varConstants.chAxisPositionBottom).Scaling.HasAutoMinimum = True
                .Charts(0).Axes(varConstants.chAxisPositionBottom).Scaling.HasAutoMaximum = True
                .Charts(0).HasLegend = False

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Public Sub Show_Graph(ByVal aChart As AxMicrosoft.Office.Interop.Owc11.AxChartSpace)
        Dim varConstants = aChart.Constants

        ' A hidden chart gets no data and keeps only the empty layout set up by Load_Graph.
        If aChart.Visible = False Then Exit Sub

        Try
            With aChart
                ' Writes into the arrays that Load_Graph sized for the current TableData.
                For x1 = 0 To TableData.Count - 1
                    Xvals_A(x1) = TableData(x1).m
                    Yvals_A(x1) = TableData(x1).Q
                Next
                .Charts(0).SeriesCollection(0).SetData(ChartDimensionsEnum.chDimXValues, varConstants.chDataLiteral, Xvals_A)
                .Charts(0).SeriesCollection(0).SetData(ChartDimensionsEnum.chDimYValues, varConstants.chDataLiteral, Yvals_A)

            End With
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try


    End Sub

End Module
