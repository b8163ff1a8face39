' Holds the program's shared state: the panel inputs P, the grouped results P_Ref, the panel model
' list, counters, view rotation values, the flux range, the run mode and the radiation constant.
' ResetVaribles empties the collections and zeroes the counts and view values before a new model.
Imports Microsoft.DirectX

Module mod_Varibles


    ''' <summary>
    ''' PostCalc adds each receiver's total area to A and its flux times area to Q, prints N as the
    ''' group name, and keeps the largest subpanel flux in Max.
    ''' </summary>
    Public Structure PanelAverage
        Dim A As Double
        Dim Q As Double
        Dim N As String
        Dim Max As Double

    End Structure


    Public CC As New Save_2
    Public frm_MELNENIX As New frm_melnenixMain("")
    Public frm_Shape As New frm_Shapes

    Public P() As PanelInput
    Public P_Ref() As PanelAverage


    Public Panels As New List(Of cls_PanelModel)

    Public SmallError As Boolean

    Public NumPanels, NumRec, NumEmit As Double

    Public A_data As AnalysisData

    Public Structure AnalysisData
        Dim NumEP As Double
        Dim NumE As Double
        Dim NumRP As Double
        Dim NumR As Double
        Dim TotalPanels As Integer
    End Structure

    'Constants
    Public Const SB As Single = 5.67 * 10 ^ -11

    Public UpDown, LeftRight, Zoom, CameraDist, SpinX, SpinY, SpinRad As Single
    Public StopRender As Boolean
    Public matSpinX As Matrix
    Public matSpinY As Matrix

    Public Q_Max As Double
    Public Q_Min As Double
    Public Q_Div As Integer

    Public Vbuff As Integer

    Public Enum runningMode
        notRunning
        Geo_Render
        Rad_Render
    End Enum
    ''' <summary>
    ''' New on an enum gives its zero value, so this starts as notRunning.
    ''' </summary>
    Public currentApp As New runningMode

    Public Enum RenderMode
        Solid
        Line_
    End Enum

    Public Sub ResetVaribles()
        'Private and Public Varibles
        ReDim P(-1)
        ReDim P_Ref(-1)

        Panels.Clear()

        NumRec = 0
        NumEmit = 0
        SpinX = 0
        SpinY = 0
        LeftRight = 0
        Zoom = 0
        UpDown = 0

        A_data.NumE = 0
        A_data.NumEP = 0
        A_data.NumRP = 0
        A_data.NumR = 0

        ' These start at the opposite extremes so that the first computed flux sets both limits.
        Q_Max = Single.MinValue
        Q_Min = Single.MaxValue

        SmallError = False


    End Sub


End Module
