' Turns a panel description into text records and writes them into the main input box of
' frm_MELNENIX; the form's zoom, image-browse and repaint handlers all redraw through DrawPolygon.
' Each surface type becomes one or more "<...>" records, each holding four x:y:z corners joined by
' "*". Fires and plumes become a ring of Nu_P facets, complex walls one facet per wall segment
' plus a "[...]" record that keeps their settings, and data files one record per line. An optional
' attribute is written only when its value differs from the default in CC.AllData. The browse
' handler sets txtFilePath, which the data-file branch reads.
Imports System.IO

Partial Public Class frm_Shapes
    Inherits System.Windows.Forms.Form

    Private d As System.Drawing.Point()


#Region "Load Area"
    ''' <summary>
    ''' Builds txt, and for complex walls txtComplexWall, from NP's type, then either swaps them
    ''' into the selected text when cmdPanel reads "Edit" or appends them to txtInput.
    ''' </summary>
    Private Sub LoadSurface(ByVal NP As frm_Shapes.NewPanels)
        Dim txt As String = ""
        Dim x(4) As Single
        Dim y(4) As Single
        Dim z(4) As Single
        ' Untyped array indexed from 1 that holds the defaults each panel value is compared
        ' against, so a panel that matches the defaults yields a shorter record.
        Dim def(7)

        def(1) = CC.AllData.Temp
        def(2) = CC.AllData.E
        def(4) = CC.AllData.D
        def(5) = CC.AllData.Reverse
        def(6) = CC.AllData.FaceEmitter
        def(7) = CC.AllData.ChkShadow

        'Complex wall stuff
        Dim txtComplexWall As String = ""
        '================================

        Select Case NP.PanelType
            Case SurfaceType.Wall
                If NP.Type Then
                    txt = txt & "<Type=Emitter"
                Else
                    txt = txt & "<Type=Receiver"
                End If
                ' Corners go out in order 1 to 4, as in "0:0:0*1:0:0*1:0:2*0:0:2" for a unit-wide,
                ' 2-high wall.
                txt = txt & ",Geometry=" & NP.X(1) & ":" & NP.Y(1) & ":" & NP.Z(1) & "*" & NP.X(2) & ":" & NP.Y(2) & ":" & NP.Z(2) & "*" & NP.X(3) & ":" & NP.Y(3) & ":" & NP.Z(3) & "*" & NP.X(4) & ":" & NP.Y(4) & ":" & NP.Z(4)

                If NP.Name <> "" Then txt = txt & ",Name=" & NP.Name
                If NP.T <> def(1) Then txt = txt & ",Temp=" & NP.T
                If NP.E <> def(2) Then txt = txt & ",Emissivity=" & NP.E
                If NP.D <> def(4) Then txt = txt & ",Divider=" & NP.D
                If NP.r <> def(5) Then txt = txt & ",Reverse=" & NP.r
                If NP.FaceEmitter <> def(6) Then txt = txt & ",FaceEmitter=" & NP.FaceEmitter
                If NP.IsSolid <> def(7) Then txt = txt & ",IsSolid=" & NP.IsSolid
                txt = txt & ">"
            Case SurfaceType.Fire
                'Flame may be circular or rectangular in shape,
                '	Currently we shall use Rectangular shape to calculate
                Dim alfa As Single
                Dim i As Integer

                ' Angle per facet around the base circle; with Nu_P = 4, alfa is pi/2 and facet 1
                ' spans angles 0 and pi/2. When Nu_P is 0 the loop runs no pass and no record is
                ' written.
                alfa = 2 * Math.PI / NP.Nu_P
                For i = 1 To NP.Nu_P
                    txt = txt & "<Type=Emitter"

                    ' Sin of angle plus pi/2 equals the cosine, so this is a point on a circle of
                    ' radius dia_1/2 around point 2. Format rounds it to three decimals before it
                    ' is stored back as a Single.
                    y(1) = Format(NP.Y(2) + (NP.dia_1 / 2) * (Math.Sin(alfa * (i - 1))), "0.000")
                    x(1) = Format(NP.X(2) + (NP.dia_1 / 2) * (Math.Sin(alfa * (i - 1) + (Math.PI / 2))), "0.000")

                    y(2) = Format((NP.Y(2)) + (NP.dia_1 / 2) * (Math.Sin(alfa * i)), "0.000")
                    x(2) = Format((NP.X(2)) + (NP.dia_1 / 2) * (Math.Sin(alfa * i + (Math.PI / 2))), "0.000")

                    ' Rim point, then point 1 twice, then the next rim point, so each facet is a
                    ' triangle written as a four-corner record whose two middle corners match.
                    ' This branch writes no Reverse attribute.
                    txt = txt & ",geometry=" & x(1) & ":" & y(1) & ":" & NP.Z(2) & "*" & NP.X(1) & ":" & NP.Y(1) & ":" & NP.Z(1) & "*" & NP.X(1) & ":" & NP.Y(1) & ":" & NP.Z(1) & "*" & x(2) & ":" & y(2) & ":" & NP.Z(2)

                    If NP.Name <> "" Then txt = txt & ",Name=" & NP.Name
                    If NP.T <> def(1) Then txt = txt & ",Temp=" & NP.T
                    If NP.E <> def(2) Then txt = txt & ",Emissivity=" & NP.E
                    If NP.Trans <> def(3) Then txt = txt & ",Trans=" & NP.Trans
                    If NP.D <> def(4) Then txt = txt & ",Divider=" & NP.D
                    txt = txt & ">" & vbCrLf
                Next i
            Case SurfaceType.Plume
                'Flame may be circular or rectangular in shape,
                '	Currently we shall use Rectangular shape to calculate
                Dim alfa As Single
                Dim i As Integer
                Dim t As Single
                Dim l As Single

                alfa = 2 * Math.PI / NP.Nu_P

                ' Distance l between points 1 and 2. A zero length would divide by zero in t, so
                ' the method stops before writing any text.
                l = (((NP.X(2) - NP.X(1)) ^ 2 + (NP.Y(2) - NP.Y(1)) ^ 2 + (NP.Z(2) - NP.Z(1)) ^ 2) ^ 0.5)

                If l = 0 Then
                    MsgBox("Error Zero value detected please correct", MsgBoxStyle.Information)
                    Exit Sub
                End If

                ' Fraction of the way from point 2 toward the base ring at which the top ring
                ' sits; with l = 10 and NP.L = 4, t = 0.6, so the top ring lies 4 units from the
                ' base along the axis with 0.6 times the base radius.
                t = (l - NP.L) / l

                For i = 1 To NP.Nu_P
                    txt = txt & "<Type=Emitter"

                    ' Base ring corners sit on a circle of diameter dia_2 around point 1, at
                    ' height Z(1), rounded like the fire points.
                    y(2) = Format((NP.Y(1)) + (NP.dia_2 / 2) * (Math.Sin(alfa * (i - 1))), "0.000")
                    x(2) = Format((NP.X(1)) + (NP.dia_2 / 2) * (Math.Sin(alfa * (i - 1) + (Math.PI / 2))), "0.000")
                    z(2) = NP.Z(1)

                    ' Each top corner lies on the line from point 2 to its base corner, at
                    ' fraction t of that line; these values are not rounded.
                    y(1) = NP.Y(2) + t * (y(2) - NP.Y(2))
                    x(1) = NP.X(2) + t * (x(2) - NP.X(2))
                    z(1) = NP.Z(2) + t * (z(2) - NP.Z(2))

                    y(3) = Format((NP.Y(1)) + (NP.dia_2 / 2) * (Math.Sin(alfa * (i))), "0.000")
                    x(3) = Format((NP.X(1)) + (NP.dia_2 / 2) * (Math.Sin(alfa * (i) + (Math.PI / 2))), "0.000")
                    z(3) = NP.Z(1)

                    y(4) = NP.Y(2) + t * (y(3) - NP.Y(2))
                    x(4) = NP.X(2) + t * (x(3) - NP.X(2))
                    z(4) = NP.Z(2) + t * (z(3) - NP.Z(2))

                    txt = txt & ",geometry=" & x(1) & ":" & y(1) & ":" & z(1) & "*" & x(2) & ":" & y(2) & ":" & z(2) & "*" & x(3) & ":" & y(3) & ":" & z(3) & "*" & x(4) & ":" & y(4) & ":" & z(4)

                    If NP.Name <> "" Then txt = txt & ",Name=" & NP.Name
                    If NP.T <> def(1) Then txt = txt & ",Temp=" & NP.T
                    If NP.E <> def(2) Then txt = txt & ",Emissivity=" & NP.E
                    If NP.Trans <> def(3) Then txt = txt & ",Trans=" & NP.Trans
                    If NP.D <> def(4) Then txt = txt & ",Divider=" & NP.D

                    txt = txt & ">" & vbCrLf
                Next i
            Case SurfaceType.Complex_Wall
                Dim i As Integer
                ' With n wall coordinates this makes n - 1 segments, and none when there are 0 or
                ' 1 coordinates.
                For i = 0 To NP.ComplexWall.WallCoordinates.Count - 2 Step 1
                    If NP.ComplexWall.Emitter Then
                        txt = txt & "<Type=Emitter"
                    Else
                        txt = txt & "<Type=Receiver"
                    End If

                    ' Corners 1 and 2 share coordinate i and corners 3 and 4 share coordinate i +
                    ' 1, so each segment is a vertical quad whose heights come from Z(1) to Z(4).
                    x(1) = NP.ComplexWall.WallCoordinates(i).X
                    y(1) = NP.ComplexWall.WallCoordinates(i).Y
                    x(2) = NP.ComplexWall.WallCoordinates(i).X
                    y(2) = NP.ComplexWall.WallCoordinates(i).Y

                    x(3) = NP.ComplexWall.WallCoordinates(i + 1).X
                    y(3) = NP.ComplexWall.WallCoordinates(i + 1).Y
                    x(4) = NP.ComplexWall.WallCoordinates(i + 1).X
                    y(4) = NP.ComplexWall.WallCoordinates(i + 1).Y

                    txt = txt & ",geometry=" & x(1) & ":" & y(1) & ":" & NP.Z(1) & "*" & x(2) & ":" & y(2) & ":" & NP.Z(2) & "*" & x(3) & ":" & y(3) & ":" & NP.Z(3) & "*" & x(4) & ":" & y(4) & ":" & NP.Z(4)


                    If NP.Name <> "" Then txt = txt & ",Name=" & NP.Name
                    If NP.T <> def(1) Then txt = txt & ",Temp=" & NP.T
                    If NP.E <> def(2) Then txt = txt & ",Emissivity=" & NP.E
                    If NP.Trans <> def(3) Then txt = txt & ",Trans=" & NP.Trans
                    If NP.D <> def(4) Then txt = txt & ",Divider=" & NP.D
                    If NP.r <> def(5) Then txt = txt & ",Reverse=" & NP.r
                    txt = txt & ">" & vbCrLf
                Next

                ' The bracketed record keeps the picture path, outline, scale and offsets, and it
                ' always lists every attribute, defaults included. Edit mode finds it again by its
                ' "[" and "]".
                txtComplexWall = ""
                txtComplexWall &= "[Type = Complex Wall"
                txtComplexWall &= ", PictureFilePath = " & NP.ComplexWall.PicturePath
                Dim wallCord As String = ""
                For Each wc As ComplexWall.Coordinate In NP.ComplexWall.WallCoordinates
                    ' Each point becomes X*Y followed by ":", so (1, 2) and (3.456, 4) give
                    ' "1*2:3.46*4:", and Left then drops the trailing ":".
                    wallCord &= Format(wc.X, "0.##") & "*" & Format(wc.Y, "0.##") & ":"
                Next
                If wallCord.Length > 0 Then
                    txtComplexWall &= ", Wall = " & Strings.Left(wallCord, wallCord.Length - 1)
                End If
                txtComplexWall &= ", Z1 = " & NP.Z(1)
                txtComplexWall &= ", Z2 = " & NP.Z(2)
                txtComplexWall &= ", Scale = " & (NP.ComplexWall.Scale)
                txtComplexWall &= ", OffsetX = " & (NP.ComplexWall.OffsetX)
                txtComplexWall &= ", OffsetY = " & (NP.ComplexWall.OffsetY)
                txtComplexWall &= ", Temp=" & NP.T
                txtComplexWall &= ", Emissivity=" & NP.E
                txtComplexWall &= ", Emitter=" & NP.ComplexWall.Emitter
                txtComplexWall &= ", Divider=" & NP.D
                txtComplexWall &= ", Reverse=" & NP.r
                txtComplexWall &= ", Name = " & NP.ComplexWall.Name
                txtComplexWall &= "]"

            Case SurfaceType.Data
                If LoadDataFile() Then
                    Me.Cursor = Cursors.WaitCursor
                    Dim a(0 To 4, 0 To 3) As Single
                    Dim aLine As String = ""        'Line read from file
                    Dim Pos() As String
                    ' When the file is missing, the cursor is reset and the method leaves before
                    ' anything is written to txtInput.
                    If File.Exists(txtFilePath) Then
                        Dim aReader As New StreamReader(txtFilePath)
                        While aLine IsNot Nothing
                            aLine = aReader.ReadLine 'read line
                            If aLine IsNot Nothing Then
                                ' Each line must hold at least twelve numbers separated by single
                                ' spaces: x, y and z for corners 1 to 4, stored in rows 1 to 4 of
                                ' a, with row and column 0 left unused.
                                Pos = Split(aLine, " ")
                                a(1, 1) = CSng(Pos(0))
                                a(1, 2) = CSng(Pos(1))
                                a(1, 3) = CSng(Pos(2))

                                a(2, 1) = CSng(Pos(3))
                                a(2, 2) = CSng(Pos(4))
                                a(2, 3) = CSng(Pos(5))

                                a(3, 1) = CSng(Pos(6))
                                a(3, 2) = CSng(Pos(7))
                                a(3, 3) = CSng(Pos(8))

                                a(4, 1) = CSng(Pos(9))
                                a(4, 2) = CSng(Pos(10))
                                a(4, 3) = CSng(Pos(11))

                                txt = txt & "<Type=Emitter"

                                txt = txt & ",Geometry=" & a(1, 1) & ":" & a(1, 2) & ":" & a(1, 3) & "*" & a(2, 1) & ":" & a(2, 2) & ":" & a(2, 3) & "*" & a(3, 1) & ":" & a(3, 2) & ":" & a(3, 3) & "*" & a(4, 1) & ":" & a(4, 2) & ":" & a(4, 3)

                                If NP.Name <> "" Then txt = txt & ",Name=" & NP.Name
                                If NP.T <> def(1) Then txt = txt & ",Temp=" & NP.T
                                If NP.E <> def(2) Then txt = txt & ",Emissivity=" & NP.E
                                If NP.Trans <> def(3) Then txt = txt & ",Trans=" & NP.Trans
                                If NP.D <> def(4) Then txt = txt & ",Divider=" & NP.D
                                If NP.r <> def(5) Then txt = txt & ",Reverse=" & NP.r
                                txt = txt & ">" & vbCrLf
                            End If
                        End While
                        aReader.Close()
                        Me.Cursor = Cursors.Default
                    Else
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            Case Else

        End Select


        ' In edit mode the selection must contain "<" and ">". Everything before the first "<" and
        ' after the first ">" is kept, and the record between them is replaced by the new txt.
        If frm_MELNENIX.cmdPanel.Text = "Edit" And ComplexWallLoaded = False Then
            'set txt to the selected text in the input box
            Dim b() As String = {}
            ReDim b(2)
            b(0) = frm_MELNENIX.txtInput.SelectedText
            ' InStr is 1-based, so for a selection of "  <Type=Emitter...>" followed by a line
            ' break, b(1) is the two spaces and b(2) is the line break.
            b(1) = Strings.Left(b(0), InStr(b(0), "<") - 1)
            b(2) = Strings.Right(b(0), Len(b(0)) - InStr(b(0), ">"))
            frm_MELNENIX.txtInput.SelectedText = b(1) & txt & b(2)
        ElseIf frm_MELNENIX.cmdPanel.Text = "Edit" And ComplexWallLoaded = True Then
            Dim b() As String = {}
            ReDim b(2)
            b(0) = frm_MELNENIX.txtInput.SelectedText
            ' Same split as above, using the first "[" and "]", so only the bracketed complex-wall
            ' record in the selection is replaced.
            b(1) = Strings.Left(b(0), InStr(b(0), "[") - 1)
            b(2) = Strings.Right(b(0), Len(b(0)) - InStr(b(0), "]"))
            frm_MELNENIX.txtInput.SelectedText = b(1) & txtComplexWall & b(2)
            ' The regenerated segment records are added at the end of the input text, not inside
            ' the selection.
            frm_MELNENIX.txtInput.Text = frm_MELNENIX.txtInput.Text & vbCrLf & txt & vbCrLf
        ElseIf txtComplexWall <> "" Then
            ' A new complex wall puts its bracketed record first, then a blank line, then its
            ' segment records.
            frm_MELNENIX.txtInput.Text = frm_MELNENIX.txtInput.Text & vbCrLf & txtComplexWall & vbCrLf & vbCrLf & txt & vbCrLf
        Else
            frm_MELNENIX.txtInput.Text = frm_MELNENIX.txtInput.Text & vbCrLf & txt & vbCrLf
        End If
    End Sub
#End Region

    Private Sub ZoomBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomBar.Scroll
        ' Slider value is a percentage, so 150 gives a zoom of 1.5.
        aZoomPicBox.Zoom = ZoomBar.Value / 100
        DrawPolygon()
    End Sub


    Private Sub cmb_FileLocation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_FileLocation.SelectedIndexChanged 'Runs when the combobox is changed
        'This invokes an openfiledialog code
        Dim myComboBox As ComboBox = CType(sender, ComboBox)

        ' Only the "(Browse)" entry opens the dialog; picking any other item does nothing here.
        If myComboBox.SelectedItem = "(Browse)" Then 'Checks cmb_FileLocation to see what is selected
            Dim objFileDialog As New System.Windows.Forms.OpenFileDialog
            With objFileDialog
                ' Setting the OpenFileDialog options
                .InitialDirectory = myComboBox.SelectedText
                .Multiselect = False
                .ShowDialog()
            End With
            ' The dialog result is not checked; when the dialog is cancelled FileName is empty, so
            ' the image load below is skipped.
            txtFilePath = objFileDialog.FileName ' openfiledialog sets the .filename property to a string representing the selected file path

            Try
                'Checks for an empty string(no dir selected) - then sets image object to new file 
                If txtFilePath <> "" Then
                    ' A file that is not an image throws here, before item 0 takes its path, so the
                    ' previous AreaImage and path stay and the error is shown.
                    AreaImage = Image.FromFile(txtFilePath) ' loads the selected file as the area image
                    myComboBox.Items(0) = txtFilePath ' Changes the first item's value in the combobox to the current filepath string
                    Me.aZoomPicBox.Image = Nothing
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Setting the index can raise SelectedIndexChanged again, and that pass acts only if
            ' item 0 reads "(Browse)".
            myComboBox.SelectedIndex = 0
            objFileDialog = Nothing
            DrawPolygon()
        End If

    End Sub

    ''' <summary>
    ''' Overridden so the polygon is redrawn on every repaint of the form, after the base call has
    ''' run the Paint handlers.
    ''' </summary>
    Protected Overloads Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e) 'Raises the Paint event
        DrawPolygon()
    End Sub


End Class
