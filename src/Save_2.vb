''' <summary>
''' Holds a set of program settings and file paths in one serializable object. All of the state
''' lives in the nested Data class, reached through AllData, and both classes are marked
''' Serializable so the whole graph can be saved and restored together.
''' </summary>
<System.Serializable()> Public Class Save_2

    ''' <summary>
    ''' AllData starts as Nothing and nothing here creates it.
    ''' </summary>
    Public AllData As Data


    <System.Serializable()> Public Class Data
        Public InputText As String
        Public OutputText As String
        Public ShowTimeOutPut As Boolean = True
        Public MakeTransparent As Boolean = True
        Public Separator As Integer = 20
        ''' <summary>
        ''' Colors are stored as ARGB integers, so White is -1 (FFFFFFFF) and Black is -16777216
        ''' (FF000000); Color.FromArgb turns them back into colors.
        ''' </summary>
        Public BackColor As Integer = System.Drawing.Color.White.ToArgb
        Public AxisColor As Integer = System.Drawing.Color.Black.ToArgb
        ''' <summary>
        ''' Both paths are built from the running program's directory when a Data object is
        ''' constructed.
        ''' </summary>
        Public ManualFilePath As String = My.Application.Info.DirectoryPath & "\MELNENIX - User Manual And Examples\MELNENIX User Manual.pdf"
        Public ExcelFilePath As String = My.Application.Info.DirectoryPath & "\InputData.xls"
        Public PlotPeakFlux As Boolean = True
        Public Centroid_X As String = "X ="
        Public Centroid_Y As String = "Y ="
        Public Centroid_Z As String = "Z ="
        Public ColorBar As Integer = 0
        Public Temp As Single = 298
        Public E As Single = 1
        Public D As Single = 20
        Public L As Single = 0
        Public Dia As Single = 1
        Public Reverse As Boolean = False
        Public FaceEmitter As Boolean = False
        Public NumPanes As Integer = 20
        Public ChkShadow As Boolean = True
        Public IncludeTrans As Boolean = False
        ''' <summary>
        ''' Reciever and Emitter have no initializer, so both start False.
        ''' </summary>
        Public Reciever, Emitter As Boolean
        Public AllAxisOnOff As Boolean = False
        Public HidePerimeterPoint As Boolean = False
        ''' <summary>
        ''' GridAxis(2) and Origin(2) each hold three elements, indexed 0 to 2.
        ''' </summary>
        Public GridAxis(2) As AxisOnOff_Structure
        Public Origin(2) As Single
        Public GridLineSize As Single = 0.02
        Public AxisGridSize As Single = 1.0
        Public UseManualLimts As Boolean = False
        ''' <summary>
        ''' Q_Man_Min and Q_Man_Max are typed Object, so their defaults 0 and 100 are stored as
        ''' boxed Integers.
        ''' </summary>
        Public Q_Man_Min As Object = 0
        Public Q_Man_Max As Object = 100

        <System.Serializable()> Public Structure AxisOnOff_Structure
            Public AxisOnOff As Boolean
            Public Location As Single
        End Structure

    End Class

End Class
