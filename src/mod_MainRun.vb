' Computes radiant heat flux from emitter panels onto receiver panels and reports it. PreCalc
' builds Panels from the input array P. MainRun times MainCalc and then PostCalc. MainCalc pairs
' every emitter subpanel with every receiver subpanel, sums a view factor over their 2×2 triangle
' pairs (with shadowing tests in IsNotShadowed), and adds the net flux to the receiver subpanel's
' Q; it then sets Q_Max and Q_Min. PostCalc turns each receiver's subpanel Q into area-weighted
' averages and maxima, groups them in P_Ref by Pref, and writes the report. The loops share
' module-level scratch variables and the globals from mod_Varibles, and setting currentApp to
' notRunning stops MainCalc.
Imports Microsoft.DirectX
Imports Microsoft.DirectX.Direct3D

Module mod_MainRun

    ''' <summary>
    ''' Declared without a type, so these are Object; they hold millisecond tick counts.
    ''' </summary>
    Dim t_Start, t_Finish
    Dim J As Int32
    Dim d_x, d_y, Rp, Ep, Emit, Rec As Integer
    Dim DP As Single
    Dim S_vec As Vector3
    Dim s As Single
    Dim VF As Single
    Dim Ang(1) As Single
    Dim R_tri As Integer
    Dim E_tri As Integer
    Dim TransValue As Single

    Public Sub MainRun(ByVal f As frm_melnenixMain, ByVal frmRun As frm_Run)
        Try
            t_Start = My.Computer.Clock.TickCount
            MainCalc(f, frmRun)
            PostCalc(f)

            t_Finish = My.Computer.Clock.TickCount
            ' Dividing milliseconds by 1000 gives seconds, e.g. 2500 ticks shows as "2.50sec".
            If CC.AllData.ShowTimeOutPut = True Then MsgBox("Setup & analysis time: " & Format((t_Finish - t_Start) / 1000, "0.00") & "sec", MsgBoxStyle.Information)
            f.VerticalScroll.Value = f.VerticalScroll.Maximum

        Catch ex As Exception
            ' An exception in MainCalc lands here and skips PostCalc. Errors inside PostCalc don't
            ' reach this handler because PostCalc uses On Error Resume Next.
            MsgBox("An error has occured in the calculation, please check input data: " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub PreCalc()

        ' Clearing first stops repeated calls from adding the same panels twice.
        Panels.Clear()

        A_data.TotalPanels = 0
        For I = 0 To UBound(P) - 1
            Panels.Add(New cls_PanelModel(P(I), I))
        Next I

    End Sub

    Public Sub MainCalc(ByVal f As frm_melnenixMain, ByVal frmRun As frm_Run)

        Dim Trans As Double

        Dim SpaceVector, AreaVector, Cross_Area As Vector3

        Dim Normal As Vector3
        Emit = 0
        ' Q_Sum holds the summed view factor for one emitter/receiver subpanel pair and is reset
        ' after each pair.
        Dim Q_Sum As Double

        For Each E As cls_PanelModel In Panels
            If E.Type = cls_PanelModel.PanelType.Emitter Then

                ' The progress range is set only when there is more than one subpanel; Count
                ' starts at 1 to match the minimum.
                If E.SubPanelList.Count > 1 Then
                    frmRun.ProgressBar1.Maximum = E.SubPanelList.Count
                    frmRun.ProgressBar1.Minimum = 1
                End If

                ' The emitter normal comes from the cross product of edge 0→1 with edge 0→3.
                SpaceVector = Vector3.Subtract(NewVector(E.X(1), E.Y(1), E.Z(1)), NewVector(E.X(0), E.Y(0), E.Z(0)))
                AreaVector = Vector3.Subtract(NewVector(E.X(3), E.Y(3), E.Z(3)), NewVector(E.X(0), E.Y(0), E.Z(0)))
                Cross_Area = Vector3.Cross(SpaceVector, AreaVector)

                Normal = Vector3.Normalize(Cross_Area)
                'multiply by -1 as vector is pointing into emitter
                Normal = Vector3.Multiply(Normal, -1)


                'Calculation Loop for Emitter, for the number of subpanels 

                Dim Count As Integer = 1
                For Each EmitterSubPanels As cls_PanelModel.subPanel In E.SubPanels

                    ' Int(Count / 10) equals Count / 10 only for multiples of 10, so the bar moves
                    ' at 10, 20, … but not at 25. DoEvents keeps the window responsive and lets a
                    ' stop request change currentApp.
                    If Int(Count / 10) = (Count / 10) Then frmRun.ProgressBar1.Value = Count
                    Count += 1
                    Application.DoEvents()

                    ' SB is the Stefan–Boltzmann constant 5.67e-8 divided by 1000, so fluxes come
                    ' out in the kW/m2 that PostCalc prints.
                    EmitterSubPanels.Q = SB * EmitterSubPanels.E * EmitterSubPanels.Temp ^ 4


                    'Sub loop to all reciever panels

                    For Each R As cls_PanelModel In Panels

                        If R.Type = cls_PanelModel.PanelType.Reciever Then

                            SpaceVector = Vector3.Subtract(NewVector(R.X(1), R.Y(1), R.Z(1)), NewVector(R.X(0), R.Y(0), R.Z(0)))
                            AreaVector = Vector3.Subtract(NewVector(R.X(3), R.Y(3), R.Z(3)), NewVector(R.X(0), R.Y(0), R.Z(0)))

                            ' The operands are in the opposite order from the emitter's, and a
                            ' cross product changes sign when they swap. So for the same vertex
                            ' winding, the receiver normal points the opposite way to the emitter
                            ' normal before both are negated.
                            Cross_Area = Vector3.Cross(AreaVector, SpaceVector)
                            Dim Normal2 As Vector3 = Vector3.Normalize(Cross_Area)
                            ' multiply by -1 as vector is pointing into emitter
                            Normal2 = Vector3.Multiply(Normal2, -1)

                            For Each ReceiverSubPanels As cls_PanelModel.subPanel In R.SubPanels

                                ' Checked once per receiver subpanel. Leaving here skips setting
                                ' Q_Max and Q_Min, but MainRun still runs PostCalc on the partial
                                ' Q values.
                                If currentApp = runningMode.notRunning Then
                                    Exit Sub
                                End If

                                For E_tri = 0 To 1
                                    For R_tri = 0 To 1
                                        ' S_vec runs from the receiver triangle centre to the
                                        ' emitter triangle centre, and its length s is the
                                        ' distance between them.
                                        S_vec = Vector3.Subtract(NewVector(EmitterSubPanels.C_tri(E_tri).X, EmitterSubPanels.C_tri(E_tri).Y, EmitterSubPanels.C_tri(E_tri).Z), NewVector(ReceiverSubPanels.C_tri(R_tri).X, ReceiverSubPanels.C_tri(R_tri).Y, ReceiverSubPanels.C_tri(R_tri).Z))
                                        s = Vector3.Length(S_vec)

                                        'Transmission Factor
                                        If CC.AllData.IncludeTrans = True Then
                                            ' For s = 100, 1 - 0.0565 * ln 100 is about 0.74.
                                            ' Distances below 1 would give more than 1 and are
                                            ' capped. Each triangle pair's factor is scaled by
                                            ' its own value.
                                            Trans = Math.Min(1 - 0.0565 * Math.Log(s), 1)

                                        Else
                                            Trans = 1
                                        End If


                                        'Calculate view factor 
                                        Dim Uvector As Vector3


                                        'Normal to Emitter
                                        Uvector = Vector3.Normalize(S_vec)
                                        ' Both vectors are unit length, so DP is the cosine of the
                                        ' angle between the line and the emitter normal. The pair
                                        ' counts only when that angle is below 90 degrees.
                                        DP = Vector3.Dot(Uvector, Normal)
                                        If 1 - DP * DP >= 0 Then
                                            ' This equals arccos(DP), since 2 * Atan(1) is pi/2.
                                            ' DP = 1 or -1 divides by zero, which gives infinity
                                            ' and so an angle of 0 or pi without an error.
                                            ' Rounding past 1 or -1 falls to the Else branch,
                                            ' which takes the angle of 0 or pi that DP is nearest.
                                            Ang(0) = Math.Atan(-DP / Math.Sqrt(1 - DP * DP)) + 2 * Math.Atan(1)
                                        Else
                                            Ang(0) = If(DP > 0, 0, Math.PI)
                                        End If

                                        'Normal to Reciever
                                        If Ang(0) < Math.PI / 2 Then

                                            'Determine if surfaces face each other
                                            If ReceiverSubPanels.FaceEmitters = True Then
                                                ' A subpanel flagged FaceEmitters is treated as
                                                ' facing straight along the line, so its cosine is 1
                                                ' and the receiver normal test is skipped.
                                                Ang(1) = 0
                                            Else
                                                Dim Uvector2 As Vector3 = Vector3.Normalize(S_vec)
                                                ' This uses the same line direction as the emitter
                                                ' test, but with the receiver normal.
                                                DP = Vector3.Dot(Uvector2, Normal2)

                                                If 1 - DP * DP >= 0 Then
                                                    Ang(1) = Math.Atan(-DP / Math.Sqrt(1 - DP * DP)) + 2 * Math.Atan(1)
                                                Else
                                                    Ang(1) = If(DP > 0, 0, Math.PI)
                                                End If

                                                'If Panel is Facing away turn off..
                                                If Ang(1) >= Math.PI / 2 Then
                                                    VF = 0
                                                    ' The jump lands on the Q_Sum line with VF = 0, so a
                                                    ' receiver facing away adds nothing.
                                                    GoTo Skip
                                                End If
                                            End If

                                            'Panel is in front of one another

                                            'Check is Panel is shadowed
                                            If ReceiverSubPanels.Area(R_tri) > 0 And EmitterSubPanels.Area(E_tri) > 0 AndAlso IsNotShadowed(NewVector(EmitterSubPanels.C_tri(E_tri).X, EmitterSubPanels.C_tri(E_tri).Y, EmitterSubPanels.C_tri(E_tri).Z), NewVector(ReceiverSubPanels.C_tri(R_tri).X, ReceiverSubPanels.C_tri(R_tri).Y, ReceiverSubPanels.C_tri(R_tri).Z), R, E, s) = True Then
                                                ' With both angles 0, s = 2 and equal triangle
                                                ' areas, VF = 1 / (4π) ≈ 0.0796. And and AndAlso
                                                ' share precedence and bind left to right, so the
                                                ' costly shadow test runs only when both areas are
                                                ' positive; this also keeps the area ratio from
                                                ' dividing by zero.
                                                VF = ((Math.Cos(Ang(1)) * Math.Cos(Ang(0))) / (Math.PI * (s ^ 2))) * (EmitterSubPanels.Area(E_tri) / ReceiverSubPanels.Area(R_tri))
                                            Else
                                                VF = 0
                                            End If
                                        Else
                                            VF = 0
                                        End If
Skip:

                                        ' This adds up to four terms, one per emitter/receiver
                                        ' triangle pair.
                                        Q_Sum += (VF * Trans)


                                    Next R_tri
                                Next E_tri

                                ' The net flux is SB × emissivity × (Te⁴ − Tr⁴), scaled by the
                                ' receiver subpanel's two-triangle area and by the mean of the
                                ' four pair terms. A receiver hotter than the emitter gets a
                                ' negative share, and IgnoreMe subpanels get none.
                                If Not ReceiverSubPanels.IgnoreMe Then _
                                    ReceiverSubPanels.Q += (SB * EmitterSubPanels.E * (EmitterSubPanels.Temp ^ 4 - ReceiverSubPanels.Temp ^ 4) * ((ReceiverSubPanels.Area(0) + ReceiverSubPanels.Area(1))) * Q_Sum / 4)

                                ' The reset runs for IgnoreMe subpanels too, so their sum never
                                ' leaks into the next pair.
                                Q_Sum = 0

                            Next ReceiverSubPanels
                        End If
                    Next

                Next EmitterSubPanels

                ' Memory readings are refreshed once per emitter panel.
                ChkRam(frmRun)

            End If
        Next

        ' Manual limits replace the computed range. Otherwise Q_Max and Q_Min only widen from
        ' their current values, so they rely on ResetVaribles setting them to the Single extremes
        ' beforehand.
        If CC.AllData.UseManualLimts = True Then
            Q_Max = CC.AllData.Q_Man_Max
            Q_Min = CC.AllData.Q_Man_Min
        Else

            For Each R1 As cls_PanelModel In Panels
                If R1.Type = cls_PanelModel.PanelType.Reciever Then
                    For Each RS As cls_PanelModel.subPanel In R1.SubPanelList
                        If RS.Q > Q_Max Then Q_Max = RS.Q
                        If RS.Q < Q_Min Then Q_Min = RS.Q
                    Next
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Casts a ray from v1 toward v2 and tests it against every solid panel other than the two
    ''' being paired. The function returns False as soon as a hit lies within RayLength, and True if
    ''' nothing blocks the ray.
    ''' </summary>
    Private Function IsNotShadowed(ByVal v1 As Vector3, ByVal v2 As Vector3, ByVal ReciverNumber As cls_PanelModel, ByVal EmitterNumber As cls_PanelModel, ByVal RayLength As Single) As Boolean
        Dim IsShadowed As Boolean
        'Direct3D library for intersection trig function 

        Dim I1, I2 As IntersectInformation
        Dim vec As Vector3

        'Find direct line between points
        Dim Vector As Vector3 = (Vector3.Normalize(Vector3.Subtract(v2, v1)))

        ' Check every Solid Panel to see if line intersect panels

        For Each TestTri As cls_PanelModel In Panels
            If TestTri.IsSolid = True And TestTri IsNot ReciverNumber And TestTri IsNot EmitterNumber Then
                Dim p1, p2, p3, p4 As Vector3

                With TestTri
                    p1 = New Vector3(.X(0), .Y(0), .Z(0))
                    p2 = New Vector3(.X(1), .Y(1), .Z(1))
                    p3 = New Vector3(.X(2), .Y(2), .Z(2))
                    p4 = New Vector3(.X(3), .Y(3), .Z(3))
                End With

                ' Each panel is split along the diagonal p1–p3 into two triangles. The second
                ' triangle is tested only when the first misses.
                If Geometry.IntersectTri(p1, p2, p3, v1, Vector, I1) Then

                    vec = Vector3.Add(v1, Vector3.Multiply(Vector, I1.Dist))
                    ' Vector is unit length, so Dist equals I1.Dist up to rounding. A hit farther
                    ' than RayLength lies beyond the receiver and doesn't block.
                    Dim Dist As Single = Vector3.Length(Vector3.Subtract(vec, v1))

                    If Dist <= RayLength Then
                        IsShadowed = False
                        GoTo Skip
                    End If
                ElseIf Geometry.IntersectTri(p1, p3, p4, v1, Vector, I2) Then
                    vec = Vector3.Add(v1, Vector3.Multiply(Vector, I2.Dist))
                    Dim Dist As Single = Vector3.Length(Vector3.Subtract(vec, v1))
                    If Dist <= RayLength Then
                        IsShadowed = False
                        GoTo Skip
                    End If
                End If


            End If
        Next
        Return True
Skip:
        Return IsShadowed
    End Function

    Public Sub PostCalc(ByVal f As frm_melnenixMain)
        ' A statement that throws here, such as one using an R.Pref outside P_Ref, is skipped and
        ' the loops carry on.
        On Error Resume Next

        Dim Qaverage As Single
        Dim TotalArea As Single
        Dim QMax As Single
        Dim outText As String = ""


        For Each R As cls_PanelModel In Panels
            If R.Type = cls_PanelModel.PanelType.Reciever Then
                For Each SP As cls_PanelModel.subPanel In R.SubPanelList
                    ' Q is weighted by area. For example, Q 2 on area 1 and Q 4 on area 3 give (2
                    ' + 12) / 4 = 3.5. A receiver with zero total area gets NaN, because Single
                    ' division doesn't throw.
                    Qaverage += SP.Q * (SP.Area(0) + SP.Area(1))
                    TotalArea += (SP.Area(0) + SP.Area(1))
                    If SP.Q > QMax Then QMax = SP.Q
                Next SP
                R.Qaverage = Qaverage / TotalArea
                R.TotalArea = TotalArea
                R.QMax = QMax
                Qaverage = 0
                TotalArea = 0
                ' These are reset for each receiver panel. Because QMax restarts at 0, a panel
                ' whose subpanels are all negative reports 0.
                QMax = 0

            End If
        Next R
        For Each R As cls_PanelModel In Panels
            If R.Type = cls_PanelModel.PanelType.Reciever Then
                ' Multiplying the average by its area recovers the panel's total, so receivers
                ' sharing a Pref combine into one area-weighted group. The totals are added to
                ' rather than set, so they build up unless P_Ref is rebuilt before the run.
                P_Ref(R.Pref).Q += R.Qaverage * R.TotalArea
                P_Ref(R.Pref).A += R.TotalArea
                P_Ref(R.Pref).Max = Math.Max(P_Ref(R.Pref).Max, R.QMax)
            End If
        Next R

        For I As Integer = 0 To UBound(P_Ref)
            ' The group average is its total flux-times-area divided by its total area.
            outText &= "Av. incident rad. on receiver " & P_Ref(I).N & " = " & Format(P_Ref(I).Q / P_Ref(I).A, "0.000") & "kW/m2" & vbCrLf
            outText &= "Max. rad. on receiver " & P_Ref(I).N & " = " & Format(P_Ref(I).Max, "0.000") & "kW/m2" & vbCrLf & vbCrLf
        Next I
        f.txtResults.Text = outText

    End Sub

    Private Function NewVector(ByVal x As Single, ByVal Y As Single, ByVal Z As Single) As Vector3
        Dim a As Vector3
        a.X = x
        a.Y = Y
        a.Z = Z
        NewVector = a
    End Function

    ''' <summary>
    ''' Uses Heron's formula in the form 16A² = 2b²c² + 2c²a² + 2a²b² − a⁴ − b⁴ − c⁴. Sides 3, 4, 5
    ''' give 576, and √576 / 4 = 6. A degenerate triangle, or rounding below zero, returns 0.
    ''' </summary>
    Public Function TriArea(ByVal p1_x As Single, ByVal p1_y As Single, ByVal p1_z As Single, ByVal p2_x As Single, ByVal p2_y As Single, ByVal p2_z As Single, ByVal p3_x As Single, ByVal p3_y As Single, ByVal p3_z As Single) As Double

        Dim a, b, c As Single

        a = (((p2_x - p1_x) ^ 2 + (p2_y - p1_y) ^ 2 + (p2_z - p1_z) ^ 2) ^ 0.5)
        b = (((p3_x - p2_x) ^ 2 + (p3_y - p2_y) ^ 2 + (p3_z - p2_z) ^ 2) ^ 0.5)
        c = (((p3_x - p1_x) ^ 2 + (p3_y - p1_y) ^ 2 + (p3_z - p1_z) ^ 2) ^ 0.5)

        Dim as0 As Double = (2 * b ^ 2 * c ^ 2 + 2 * c ^ 2 * a ^ 2 + 2 * a ^ 2 * b ^ 2 - a ^ 4 - b ^ 4 - c ^ 4)
        If as0 > 0 Then
            TriArea = (1 / 4 * (as0) ^ (1 / 2))
        Else
            TriArea = 0
        End If

    End Function

    ''' <summary>
    ''' Returns the centroid, a third of the way along the median from the midpoint of p1 and p3 to
    ''' p2. p1 (0,0), p2 (0,3) and p3 (3,0) give (1, 1).
    ''' </summary>
    Public Function TriCentre(ByVal p1_x As Single, ByVal p1_y As Single, ByVal p1_z As Single, ByVal p2_x As Single, ByVal p2_y As Single, ByVal p2_z As Single, ByVal p3_x As Single, ByVal p3_y As Single, ByVal p3_z As Single) As cls_PanelModel.subPanel.TriCentreType

        Dim p4(2) As Single
        p4(0) = p1_x + 0.5 * (p3_x - p1_x)
        p4(1) = p1_y + 0.5 * (p3_y - p1_y)
        p4(2) = p1_z + 0.5 * (p3_z - p1_z)

        Dim p5 As cls_PanelModel.subPanel.TriCentreType
        p5.X = p4(0) + (p2_x - p4(0)) / 3
        p5.Y = p4(1) + (p2_y - p4(1)) / 3
        p5.Z = p4(2) + (p2_z - p4(2)) / 3

        Return p5

    End Function

    Public Sub ChkRam(ByVal frmRun As frm_Run)
        Dim Av_Memory As Single
        Dim Tot_memory As Single
        Dim PerCent As Single


        ' Bytes are divided by 1048576 to get megabytes, then rounded to one decimal through ×10,
        ' +0.5, Int and ÷10. For example, 8589934592 bytes gives 8192.0. The percentage is
        ' truncated, not rounded.
        Tot_memory = Int(My.Computer.Info.TotalPhysicalMemory / 1048576 * 10 + 0.5) / 10
        Av_Memory = Int(My.Computer.Info.AvailablePhysicalMemory / 1048576 * 10 + 0.5) / 10
        PerCent = Int((Av_Memory / Tot_memory) * 100)

        frmRun.txtRAM_Re.Text = Format(Av_Memory, "0.00")
        frmRun.txtRAM_Av.Text = Format(Tot_memory, "0.00")
        frmRun.txtRAM_PerCent.Text = PerCent

    End Sub

End Module
