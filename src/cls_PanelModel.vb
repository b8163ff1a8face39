''' <summary>
''' Builds the model of one quadrilateral panel from its input and divides it into a grid of
''' sub-panels. The constructor copies the corner coordinates and properties, sets both grid counts
''' from the same divider, then calls SetSubPanels. SetSubPanels interpolates grid nodes between the
''' corners, creates each sub-panel, and gives it two triangle areas and centres plus the parent's
''' temperature and emissivity settings. Each constructed model adds its sub-panel count to
''' A_data.TotalPanels, and receivers also register their name in P_Ref.
''' </summary>
Public Class cls_PanelModel
    Public X() As Single
    Public Y() As Single
    Public Z() As Single
    Public Area() As Double
    Public Temp As Double
    Public E As Double
    Public Trans As Double
    Public NumPanels As Double
    Public Qaverage As Double ' W/m²
    Public QMax As Double ' W/m²
    Public TotalArea As Double ' m²
    Public IgnoreMe As Boolean 
    Public FaceEmitters As Boolean 'Model eminted taken from all elements within group.
    Public SubPanels(,) As subPanel
    Public SubPanelList As New List(Of subPanel)
    Public D_x As Integer
    Public D_Y As Integer
    Public Pref As Integer
    Public Name As String
    Public Type As PanelType
    Public IsSolid As Boolean
    Enum PanelType
        Emitter
        Reciever
    End Enum
    ''' <summary>
    ''' Builds the model of one input panel: an Emitter stays an emitter and every other type is a
    ''' receiver, cut into a D by D grid of sub-panels. Index is the panel's place in P.
    ''' </summary>
    Public Sub New(ByVal Input As PanelInput, ByVal Index As Integer)
        X = Input.x.Clone
        Y = Input.Y.Clone
        Z = Input.z.Clone
        Temp = Input.T
        E = Input.E
        Trans = Input.Trans
        Name = Input.Name
        IsSolid = Input.IsSolid
        FaceEmitters = Input.FaceEmitter
        If Input.Type = PanelInput.PanelType.Emitter Then Type = PanelType.Emitter Else Type = PanelType.Reciever
        D_x = Input.D
        D_Y = Input.D
        SetSubPanels()
        ' This adds sub-panels rather than panels, and it does so for emitters as well as
        ' receivers.
        A_data.TotalPanels += SubPanelList.Count
        ' Receivers that share a name get the same P_Ref index in Pref.
        If Type = PanelType.Reciever Then Pref = CheckNewPanelName(Name)
    End Sub
    ''' <summary>
    ''' This is a linear search that requires P_Ref to be allocated already. On a miss, the loop
    ''' leaves j one past the old UBound, which is the slot the ReDim creates. For example, with
    ''' P_Ref(0 To 2) and no match, j ends at 3, the array grows to 0 To 3, and 3 is returned.
    ''' </summary>
    Private Function CheckNewPanelName(ByVal CurrentName As String) As Integer
        'Add new panel name to lookup if not already in place, this is linked to P_Ref.
        Dim j As Integer
        For j = 0 To UBound(P_Ref)
            If P_Ref(j).N = CurrentName Then
                Return j
            End If
        Next
        ReDim Preserve P_Ref(0 To UBound(P_Ref) + 1)
        P_Ref(UBound(P_Ref)).N = CurrentName
        Return j
    End Function

    Public Sub SetSubPanels()
        ReDim SubPanels(0 To D_x - 1, 0 To D_Y - 1)
        ' SP(k, i, j) holds coordinate k (0 for X, 1 for Y, 2 for Z) of grid node i, j, giving
        ' (D_x+1) by (D_Y+1) nodes.
        Dim SP(2, D_x, D_Y) As Single
        ' This fills the two boundary edges: j = 0 runs from corner 0 to corner 3, and j = D_Y
        ' runs from corner 1 to corner 2. VB's / operator gives a fraction here, so with D = 4 and
        ' i = 1 the node sits 0.25 of the way along.
        For i As Integer = 0 To D_x
            SP(0, i, 0) = (X(0) + ((i / D_x) * (X(3) - X(0))))
            SP(1, i, 0) = (Y(0) + ((i / D_x) * (Y(3) - Y(0))))
            SP(2, i, 0) = (Z(0) + ((i / D_x) * (Z(3) - Z(0))))
            SP(0, i, D_Y) = (X(1) + ((i / D_x) * (X(2) - X(1))))
            SP(1, i, D_Y) = (Y(1) + ((i / D_x) * (Y(2) - Y(1))))
            SP(2, i, D_Y) = (Z(1) + ((i / D_x) * (Z(2) - Z(1))))
        Next
        ' Each interior node lies on the straight line between the two edge nodes in its column.
        ' The j = 0 and j = D_Y rows are overwritten with their own values.
        For i As Integer = 0 To D_x
            For j As Integer = 0 To D_Y
                For k As Integer = 0 To 2
                    SP(k, i, j) = (SP(k, i, 0) + ((j / D_Y) * (SP(k, i, D_Y) - SP(k, i, 0))))
                Next
            Next
        Next
        ' Sub-panel corners 0, 1, 2 and 3 map to nodes (i,j), (i,j+1), (i+1,j+1) and (i+1,j),
        ' which keeps the parent's corner order. The list is filled with i in the outer loop and j
        ' in the inner loop.
        For i As Integer = 0 To D_x - 1
            For j As Integer = 0 To D_Y - 1
                With Me
                    .SubPanels(i, j) = New subPanel
                    SubPanelList.Add(SubPanels(i, j))
                    .SubPanels(i, j).X(0) = SP(0, i, j)
                    .SubPanels(i, j).X(1) = SP(0, i, j + 1)
                    .SubPanels(i, j).X(2) = SP(0, i + 1, j + 1)
                    .SubPanels(i, j).X(3) = SP(0, i + 1, j)
                    .SubPanels(i, j).Y(0) = SP(1, i, j)
                    .SubPanels(i, j).Y(1) = SP(1, i, j + 1)
                    .SubPanels(i, j).Y(2) = SP(1, i + 1, j + 1)
                    .SubPanels(i, j).Y(3) = SP(1, i + 1, j)
                    .SubPanels(i, j).Z(0) = SP(2, i, j)
                    .SubPanels(i, j).Z(1) = SP(2, i, j + 1)
                    .SubPanels(i, j).Z(2) = SP(2, i + 1, j + 1)
                    .SubPanels(i, j).Z(3) = SP(2, i + 1, j)
                End With
            Next
        Next
        For Each subP As subPanel In SubPanelList
            subP.Temp = Temp
            subP.FaceEmitters = FaceEmitters
            subP.E = E
            subP.Trans = Trans
            ' The quad is split along the 0–2 diagonal into triangles (0,1,2) and (0,3,2).
            subP.Area(0) = TriArea(subP.X(0), subP.Y(0), subP.Z(0), subP.X(1), subP.Y(1), subP.Z(1), subP.X(2), subP.Y(2), subP.Z(2))
            subP.Area(1) = TriArea(subP.X(0), subP.Y(0), subP.Z(0), subP.X(3), subP.Y(3), subP.Z(3), subP.X(2), subP.Y(2), subP.Z(2))

            ' If either triangle falls below the threshold, the whole sub-panel is flagged, for
            ' example when two parent corners coincide. Because SmallError stays set, the message
            ' appears at most once.
            If subP.Area(0) < 0.00000555 Or subP.Area(1) < 0.00000555 Then
                subP.IgnoreMe = True
                If SmallError = False Then
                    MsgBox("The receiver sub panels are too small, reduce the number of dividers." & _
                           "  This is an expected error for panels which have two points converging and may be ignored in this case.")
                    SmallError = True
                End If
            Else
                subP.IgnoreMe = False
            End If
            ' Triangle centres are stored in the same order as Area.
            subP.C_tri(0) = (TriCentre(subP.X(0), subP.Y(0), subP.Z(0), subP.X(1), subP.Y(1), subP.Z(1), subP.X(2), subP.Y(2), subP.Z(2)))
            subP.C_tri(1) = (TriCentre(subP.X(0), subP.Y(0), subP.Z(0), subP.X(3), subP.Y(3), subP.Z(3), subP.X(2), subP.Y(2), subP.Z(2)))
        Next
    End Sub
    ''' <summary>
    ''' Q and NumPanels are not assigned here.
    ''' </summary>
    Public Class subPanel
        Public X(0 To 3) As Single
        Public Y(0 To 3) As Single
        Public Z(0 To 3) As Single
        Public Area(0 To 1) As Double
        Structure TriCentreType
            Public X As Single
            Public Y As Single
            Public Z As Single
        End Structure
        Public C_tri(0 To 1) As TriCentreType
        Public Q As Double
        Public IgnoreMe As Boolean
        Public FaceEmitters As Boolean
        Public Temp As Double
        Public E As Double
        Public Trans As Double
        Public NumPanels As Double
    End Class
End Class
