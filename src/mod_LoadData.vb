Imports System.Math
Imports System.Array

Module mod_LoadData
#Region "Declarations - Private"
    Private ErrorLine As Single
    Private ErrorType As Integer
#End Region

#Region "Declarations - Public"
    Public ComplexWallLoaded As Boolean 'flags if a complex wall has been loaded
    ''' <summary>
    ''' Load_Data appends to this list and does not clear it.
    ''' </summary>
    Public ImagePanels As New List(Of frm_Shapes.NewPanels)    'This is a temporary storage, mainly for complex wall

#End Region

#Region "Public Members"
    ''' <summary>This subroutine loads the data from the text file into a format that is useful for this program. This is the old version.</summary>
    ''' <param name="txtMain">An array of strings that has been read from a file</param>
    ''' <param name="chkErrors">A Boolean variable which is true if you want the messages about inputs to be displayed</param>
    ''' <returns>A boolean value true if there were no problems, false if something is wrong.</returns>
    ''' <remarks>This method reads the data into the arrays so that they can be passed to later on in the program.</remarks>
    Public Function Load_Data(ByVal txtMain As Object, ByVal chkErrors As Boolean, ByVal picBox As PictureBox) As Boolean
        Dim n As Integer
        Dim cP As Integer = -1, temp As String, ctr As Integer
        Dim tArray As Object, sArray As Object
        Dim strArray() As String  'contains lines which are split into commands
        ' Row 0 and column 0 are not used. Rows 1 to 3 hold x, y and z, and columns 1 to 4 hold
        ' the corners. Declared once, so a panel line without G keeps the corners of the line
        ' before it.
        Dim epsArray(,) As Double = New Double(3, 4) {} 'Contains the points until ordered properly
        Dim iPanels As Boolean
        Dim tStr As String
        Dim line2() As String
        Dim NewLine As String
        Dim cT As Object
        Dim cData As Object
        Dim tT() As String


        ComplexWallLoaded = False


        ' With chkErrors, runtime errors such as a non-numeric value go to L3, which shows a
        ' message. Without it they go to L4 and return False silently. Explicit GoTo L3 jumps
        ' still show the message either way.
        If chkErrors = True Then
            On Error GoTo L3
            ResetVaribles()
        Else
            On Error GoTo L4
        End If

        For Each tStr In txtMain
            ' Upper-casing makes keys and values case-insensitive, and panel names are therefore
            ' stored in upper case.
            tStr = UCase(tStr)
            ' InStr returns 0 when a character is absent, so this needs "<" present and before
            ' ">". Lines matching neither bracket form are skipped.
            If (InStr(tStr, "<") < InStr(tStr, ">") And InStr(tStr, "<") <> 0) Then
                Replace(tStr, " ", "")
                n = n + 1
                ' P is grown by one slot per panel line, and cP is the slot before the last, so
                ' one extra empty element always trails the panels. With three panels, P runs 0 to
                ' 3 and cP ends at 2.
                If n = 1 Then ReDim P(0)
                ReDim Preserve P(UBound(P) + 1)
                cP = UBound(P) - 1
                'create a new panel
                P(cP) = New PanelInput
                'Then set the defaults
                SetDefaults(cP)
                'strip out extra
                tStr = Mid(tStr, InStr(tStr, "<") + 1, (InStr(tStr, ">") - InStr(tStr, "<") - 1))
                'Now break up the fields
                cData = Split(tStr, ",")
                ' Fields are sorted as whole "KEY=value" strings, so they are handled in
                ' alphabetical order, not file order. For example, REVERSE=T is read before
                ' TYPE=EMITTER.
                Call System.Array.Sort(cData)
                For Each cT In cData
                    cT = Split(cT, "=") 'Splits out the command from the variable for processing
                    'Now I am going to convert this to a more processable arrangement
                    cT(0) = Trim(cT(0))
                    ' A field without "=" has no cT(1), and the index error goes to the On Error
                    ' handler.
                    cT(1) = Trim(cT(1)) 'the processing occurs based on the value of cT(0)
                    Select Case cT(0)
                        'select the command to be run
                        Case "TYPE"
                            'command options are Emitter, Receiver or Domain
                            'and changes the parameters to type
                            Select Case cT(1)
                                Case "EMITTER"
                                    'setup an emitter
                                    P(cP).Type = PanelInput.PanelType.Emitter
                                    NumEmit = NumEmit + 1
                                Case "RECEIVER"
                                    'setup a receiver
                                    P(cP).Type = PanelInput.PanelType.Receiver
                                    NumRec = NumRec + 1
                                Case "DOMAIN"
                                    'Do nothing. This is a bug as I don't have planes
                                Case "COMPLEX WALL"
                                    P(cP).Type = PanelInput.PanelType.ComplexWall
                                Case Else
                                    GoTo L3
                            End Select
                        Case "GEOMETRY", "G"
                            'This variables adds the points to an array
                            sArray = Split(cT(1), "*")
                            ' Fewer than four "*" parts, or fewer than three ":" parts, raises an
                            ' index error that the active On Error handler catches.
                            For ctr = 1 To 4
                                tArray = Split(sArray(ctr - 1), ":")
                                ' Four corners separated by "*", each written as "x:y:z".
                                ' Multiplying by CSng(1) forces a numeric conversion. Z is
                                ' multiplied by -1, so "1:2:3" is stored as X=1, Y=2, Z=-3.
                                epsArray(1, ctr) = Trim(tArray(0)) * CSng(1)
                                epsArray(2, ctr) = Trim(tArray(1)) * CSng(1)
                                epsArray(3, ctr) = Trim(tArray(2)) * CSng(-1)
                            Next ctr
                        Case "TEMP", "TEMPERATURE", "T"
                            'Sets the temperature of the panel
                            If cT(1) < 0 Then GoTo L3
                            P(cP).T = cT(1)
                        Case "EMISSIVITY", "E"
                            'Sets the Emissivity of the panel
                            If cT(1) > 1 Then GoTo L3
                            If cT(1) < 0 Then GoTo L3
                            P(cP).E = cT(1)
                        Case "DIVIDER", "D"
                            'Sets the number of dividers on the wall
                            If cT(1) < 1 Then GoTo L3
                            P(cP).D = cT(1)
                        Case "NAME", "N"
                            P(cP).Name = cT(1)
                        Case "REVERSE", "R"
                            'Reverses the direction of the heat flux line (and logic)
                            Select Case cT(1)
                                Case "TRUE"
                                    P(cP).r = True
                                Case "T"
                                    P(cP).r = True
                                Case "FALSE"
                                    P(cP).r = False
                                Case "F"
                                    P(cP).r = False
                                Case Else
                                    GoTo L3
                            End Select
                        Case "TRANS", "TRANSMISSIVITY"
                            'Sets the phsyical transimissivity (>1 does not have physical meaning)
                            P(cP).Trans = cT(1)
                        Case "FACEEMITTER"
                            'allows the front of the panel to become the emitter
                            Select Case cT(1)
                                Case "TRUE"
                                    P(cP).FaceEmitter = True
                                Case Else
                                    P(cP).FaceEmitter = False
                            End Select
                        Case "ISSOLID"
                            Select Case cT(1)
                                Case "TRUE"
                                    P(cP).IsSolid = True
                                Case Else
                                    P(cP).IsSolid = False
                            End Select
                        Case Else
                            'invalid command recieved
                            MsgBox("An unrecognised input was found please correct:" & vbCr & cT(0), vbCritical)
                            GoTo L3
                    End Select
                Next cT

                ' Corners are copied only after every field has been read, so REVERSE takes effect
                ' wherever it appears on the line. Reversal stores the corners as 4,3,2,1, which
                ' flips the winding and so the facing of the panel.
                If P(cP).r = True Then
                    P(cP).X(0) = epsArray(1, 4)
                    P(cP).Y(0) = epsArray(2, 4)
                    P(cP).Z(0) = epsArray(3, 4)

                    P(cP).X(1) = epsArray(1, 3)
                    P(cP).Y(1) = epsArray(2, 3)
                    P(cP).Z(1) = epsArray(3, 3)

                    P(cP).X(2) = epsArray(1, 2)
                    P(cP).Y(2) = epsArray(2, 2)
                    P(cP).Z(2) = epsArray(3, 2)

                    P(cP).X(3) = epsArray(1, 1)
                    P(cP).Y(3) = epsArray(2, 1)
                    P(cP).Z(3) = epsArray(3, 1)

                Else
                    P(cP).X(0) = epsArray(1, 1)
                    P(cP).Y(0) = epsArray(2, 1)
                    P(cP).Z(0) = epsArray(3, 1)

                    P(cP).X(1) = epsArray(1, 2)
                    P(cP).Y(1) = epsArray(2, 2)
                    P(cP).Z(1) = epsArray(3, 2)

                    P(cP).X(2) = epsArray(1, 3)
                    P(cP).Y(2) = epsArray(2, 3)
                    P(cP).Z(2) = epsArray(3, 3)

                    P(cP).X(3) = epsArray(1, 4)
                    P(cP).Y(3) = epsArray(2, 4)
                    P(cP).Z(3) = epsArray(3, 4)
                End If


            ElseIf (InStr(tStr, "[") < InStr(tStr, "]") And InStr(tStr, "[") <> 0) Then
                'This is a flag for version 1.7 to start. Anything beyond this point, we keep
                Replace(tStr, " ", "") 'is legal for the new syntax to have spaces
                'first deal with the line syntax, including removal of the passed line
                tStr = Mid(tStr, InStr(tStr, "[") + 1, (InStr(tStr, "]") - InStr(tStr, "[") - 1))

                'First check that the coming line has an emitter instructing it.
                '===============================================================================
                line2 = Split(tStr, ",")
                ' The first field must be TYPE. Without chkErrors the load continues, and the TYPE
                ' case below still rejects any type except COMPLEX WALL.
                strArray = Split(Trim(line2(0)), "=")
                If Trim(strArray(0)) <> "TYPE" Then
                    'The file is not a valid complex wall file, and will go no further
                    If chkErrors Then
                        MsgBox("The first variable (only) should be declared as 'Type' :" & vbCr & line2(0), MsgBoxStyle.Critical)
                        Return False
                    End If
                End If
                Dim imagePanel As New frm_Shapes.NewPanels
                'If we continue then the file is valid
                '=====================================================
                For Each NewLine In line2
                    strArray = Split(NewLine, "=")
                    ' A field without "=" ends the load with False, and the message shows only
                    ' when chkErrors is set.
                    If UBound(strArray) < 1 Then
                        If chkErrors = True Then MsgBox("An unrecognised input was found please correct:" & vbCr & strArray(0), vbCritical)
                        Return False
                    End If
                    strArray(0) = Trim(strArray(0))
                    strArray(1) = Trim(strArray(1)) 'the processing occurs based on the value of strArray(0)
                    'select the command to be run
                    Select Case strArray(0)
                        Case "TYPE"
                            'command options are Emitter, Receiver or Domain
                            'and changes the parameters to type
                            Select Case strArray(1)
                                Case "COMPLEX WALL"
                                Case Else
                                    Return False
                            End Select
                        Case "PICTUREFILEPATH"
                            'This pulls out the picture path
                            imagePanel.ComplexWall.PicturePath = strArray(1)
                        Case "EMITTER"
                            'Sets if it is an emitter
                            If strArray(1) Then
                                imagePanel.ComplexWall.Emitter = True
                            Else
                                imagePanel.ComplexWall.Emitter = False
                            End If
                        Case "SCALE"
                            'the scale of this wall (in pix/m)
                            imagePanel.ComplexWall.Scale = strArray(1)
                        Case "OFFSETX"
                            'Sets the X offset of this wall
                            imagePanel.ComplexWall.OffsetX = strArray(1)
                        Case "OFFSETY"
                            'Sets the Y offset of this wall
                            imagePanel.ComplexWall.OffsetY = strArray(1)
                        Case "Z1"
                            'Sets the Z offset of the wall
                            imagePanel.Z(1) = strArray(1)
                        Case "Z2"
                            imagePanel.Z(2) = strArray(1)
                        Case "WALL"
                            'I will use my custom data format for this
                            'This variables adds the points to an array
                            tArray = Split(strArray(1), ":")
                            For Each temp In tArray
                                tT = Split(temp, "*")
                                imagePanel.ComplexWall.WallCoordinates.Add( _
                                    New ComplexWall.Coordinate(tT(0), tT(1)))
                            Next
                        Case "NAME", "N"
                            If Len(strArray(1)) > 0 Then
                                'Adjusts for the most passable (if not absolutely correct) values
                                imagePanel.ComplexWall.Name = UCase(Left(strArray(1), 1)) & LCase(Microsoft.VisualBasic.Right(strArray(1), Len(strArray(1)) - 1))
                            End If
                        Case "TEMP", "TEMPERATURE", "T"
                            'Sets the temperature of the panel
                            If strArray(1) < 0 Then GoTo L3
                            imagePanel.T = strArray(1)
                        Case "EMISSIVITY", "E"
                            'Sets the Emissivity of the panel
                            If strArray(1) > 1 Then GoTo L3
                            If strArray(1) < 0 Then GoTo L3
                            imagePanel.E = strArray(1)
                        Case "DIVIDER", "D"
                            'Sets the number of dividers on the wall
                            If strArray(1) < 1 Then GoTo L3
                            imagePanel.D = strArray(1)
                        Case "REVERSE", "R"
                            'Reverses the direction of the heat flux line (and logic)
                            Select Case strArray(1)
                                Case "TRUE"
                                    imagePanel.r = True
                                Case "T"
                                    imagePanel.r = True
                                Case "FALSE"
                                    imagePanel.r = False
                                Case "F"
                                    imagePanel.r = False
                                Case Else
                                    GoTo L3
                            End Select
                        Case Else
                            'invalid command recieved
                            If chkErrors = True Then MsgBox("An unrecognised input was found please correct:" & vbCr & strArray(0), vbCritical)
                            Return False
                    End Select
                Next
                ' Each complex wall line replaces the form's data table and fields, so the editor
                ' shows only the last wall. ImagePanels keeps every one.
                With frm_Shape
                    'Add the walls to the list for access later on
                    .dataPoints.DataSource = New DataTable
                    With CType(.dataPoints.DataSource, DataTable)
                        .Columns.Add("x", Type.GetType("System.Single"))
                        .Columns.Add("y", Type.GetType("System.Single"))
                    End With 'With CType(.dataPoints.DataSource, DataTable)
                    Dim myDataTa As DataTable = CType(frm_Shape.dataPoints.DataSource, DataTable)    'binds the list into the DataTable
                    Dim coord As ComplexWall.Coordinate
                    For Each coord In imagePanel.ComplexWall.WallCoordinates
                        Dim Trow As DataRow = myDataTa.NewRow
                        Trow(0) = coord.X
                        Trow(1) = coord.Y
                        myDataTa.Rows.Add(Trow)
                    Next
                    .txtCW_D.Text = imagePanel.D
                    .txtCW_E.Text = imagePanel.E
                    .txtCW_Name.Text = imagePanel.ComplexWall.Name
                    .txtCW_Temp.Text = imagePanel.T
                    .txtCW_Z1.Text = imagePanel.Z(1)
                    .txtCW_Z2.Text = imagePanel.Z(2)
                    .chk_ReverseCW.Checked = imagePanel.r
                    .PixelsPerm = imagePanel.ComplexWall.Scale
                    .labScale.Text = "Scale (pix/m): " & Format$(.PixelsPerm, "0.##pix/m")

                    ' Prevents the same picture path being listed twice in the combo box.
                    If Not .cmb_FileLocation.Items.Contains(imagePanel.ComplexWall.PicturePath) Then
                        .cmb_FileLocation.Items.Add(imagePanel.ComplexWall.PicturePath)
                    End If
                    .cmb_FileLocation.Text = imagePanel.ComplexWall.PicturePath

                    ' NumericUpDown.Value throws if the offset lies outside the control's Minimum
                    ' and Maximum, and the On Error handler then ends the load.
                    .numOffsetX.Value = imagePanel.ComplexWall.OffsetX
                    .numOffsetY.Value = imagePanel.ComplexWall.OffsetY

                    If imagePanel.ComplexWall.Emitter Then
                        .rad_CW_Emitter.Checked = True
                    Else
                        .rad_CW_Rec.Checked = True
                    End If


                End With
                'Now I want to set a bool flag so that we can see a complex wall has been imported
                ComplexWallLoaded = True
                ImagePanels.Add(imagePanel)

            End If
        Next
        ' cP stays -1 until a < > line is read, so the load succeeds only with at least one panel
        ' or one complex wall.
        If cP >= 0 Or ComplexWallLoaded Then iPanels = True Else iPanels = False
        If chkErrors = True Then
            ' cP is the last panel index, one less than the panel count. It is only stored when
            ' chkErrors is set.
            NumPanels = cP
        End If
        Return iPanels

L3:
        ' cP is the zero-based index of the last panel started, not a file line number. An error
        ' on a complex wall line reports that same index, or -1 if no panel came before it.
        MsgBox("There is an error on panel line: " & CStr(cP), MsgBoxStyle.Critical)
        Return False
L4:
        Return False
    End Function
    ''' <summary>
    ''' Copies the global defaults into panel cP. P(cP) must already exist.
    ''' </summary>
    Private Sub SetDefaults(ByVal cP As Integer)
        P(cP).D = CC.AllData.D
        P(cP).E = CC.AllData.E
        P(cP).T = CC.AllData.Temp
        P(cP).r = CC.AllData.Reverse
        P(cP).FaceEmitter = CC.AllData.FaceEmitter
        P(cP).IsSolid = CC.AllData.ChkShadow
    End Sub
#End Region

#Region "Private Members"

#End Region

End Module
