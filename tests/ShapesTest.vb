''' <summary>
''' Fills the frm_Shapes dialog, opened from the main window's cmbInput list, and checks the panel
''' lines it writes into txtInput. Insert opens a tab by selecting it in cmbInput, or by pressing
''' cmdPanel when that tab is already selected. It then fills the fields and presses OK, and presses
''' Cancel if the form is still visible, as it is after a refused entry. Lines filters the input
''' lines by prefix. Tab 0 writes one panel, tabs 1 and 2 write several emitter panes, and tab 3
''' writes a Complex Wall.
''' </summary>
Public Class ShapesTest

    ''' <summary>Opens frm_Shapes on a tab from the main window's list, fills it and presses OK (then Cancel if it stays open).</summary>
    Private Shared Sub Insert(ByVal tab As Integer, ByVal fill As Action(Of frm_Shapes))
        Dim f As frm_melnenixMain = Main()
        Answer(Sub()
                   ' Setting SelectedIndex to the tab that is already selected would change
                   ' nothing, so cmdPanel opens the dialog in that case.
                   If f.cmbInput.SelectedIndex = tab Then f.cmdPanel.PerformClick() Else f.cmbInput.SelectedIndex = tab
               End Sub, dialog:=Sub(d)
                                    Dim s As frm_Shapes = d
                                    fill(s)
                                    s.cmdOK.PerformClick()
                                    If s.Visible Then s.cmdCancel.PerformClick()
                                End Sub)
    End Sub

    Private Shared Function Lines(ByVal prefix As String) As String()
        Return frm_MELNENIX.txtInput.Lines.Where(Function(l) l.StartsWith(prefix)).ToArray
    End Function

    <Fact>
    Public Sub InsertWritesTheLinesOfEachTabAndEditReplacesTheLine()
        Main().txtInput.Text = ""
        ' As at start, when no earlier Cancel has left a result on the dialog.
        frm_Shape.DialogResult = DialogResult.None
        Insert(0, Sub(s)
                      s.cmdRestore.PerformClick()
                      ' After Restore, these four values make a 1 m square in z=0 with corners
                      ' 0:0, 0:1, 1:1 and 1:0.
                      s.txtP2_Y.Text = 1 : s.txtP3_X.Text = 1 : s.txtP3_Y.Text = 1 : s.txtP4_X.Text = 1
                      s.txtName.Text = "W1"
                      s.RadRec.Checked = True
                  End Sub)
        Assert.Equal({"<Type=Receiver,Geometry=0:0:0*0:1:0*1:1:0*1:0:0,Name=W1>"}, Lines("<Type=Receiver"))
        ' Once the dialog closes, the main window is enabled again.
        Assert.True(frm_MELNENIX.Enabled)

        Insert(1, Sub(s)
                      s.txtNumPanes.Text = 8 : s.txtDia.Text = 2 : s.txtZTop.Text = 3
                  End Sub)
        ' Eight panes give eight emitter lines.
        Assert.Equal(8, Lines("<Type=Emitter").Length)

        Insert(2, Sub(s)
                      s.txtNumPanes2.Text = 4 : s.txtDia2.Text = 2 : s.txtZTop2.Text = 10 : s.txtL.Text = 4
                  End Sub)
        ' Four more panes from tab 2 make 8 + 4 = 12 emitter lines.
        Assert.Equal(12, Lines("<Type=Emitter").Length)

        Dim defaults As String() = Nothing
        Insert(3, Sub(s)
                      s.cmdRestore.PerformClick()
                      defaults = {s.txtCW_Temp.Text, s.txtCW_E.Text, s.txtCW_D.Text, s.txtCW_Name.Text}
                      Dim t As New DataTable
                      t.Columns.Add("x", GetType(Single))
                      t.Columns.Add("y", GetType(Single))
                      t.Rows.Add(0, 0) : t.Rows.Add(2, 0) : t.Rows.Add(2, 3)
                      s.dataPoints.DataSource = t
                      s.txtCW_Z2.Text = 3
                      s.rad_CW_Emitter.Checked = True
                      s.txtCW_Name.Text = "CW" : s.txtCW_Temp.Text = 800 : s.txtCW_E.Text = 1 : s.txtCW_D.Text = 4
                  End Sub)
        ' Restore fills the Complex Wall fields from CC.AllData's Temp, E and D and leaves the
        ' name blank.
        Assert.Equal({CStr(CC.AllData.Temp), CStr(CC.AllData.E), CStr(CC.AllData.D), ""}, defaults)
        Dim header As String = Lines("[Type = Complex Wall").Single
        ' The grid points are written as x*y pairs joined by colons, and Z1 is written as 0.
        Assert.Contains("Wall = 0*0:2*0:2*3, Z1 = 0, Z2 = 3", header)
        ' Three points make two wall segments, so two more emitter lines: 12 + 2 = 14.
        Assert.Equal(14, Lines("<Type=Emitter").Length)
        ' The segment from (2,0) to (2,3), from Z1 0 to Z2 3, becomes this panel. Its key is the
        ' lower-case "geometry".
        Assert.Contains("<Type=Emitter,geometry=2:0:0*2:0:3*2:3:3*2:3:0,Name=CW,Temp=800,Divider=4>", frm_MELNENIX.txtInput.Lines)
        Dim readable As Boolean
        ' Load_Data must accept the whole generated text, including the bracketed wall header.
        Answer(Sub() readable = Load_Data(frm_MELNENIX.txtInput.Lines, True, Nothing))
        Assert.True(readable)

        ' Edit: the selected line is read back into the Panel tab and replaced on OK.
        Dim f As frm_melnenixMain = Main()
        Dim wall As String = Lines("<Type=Receiver").Single
        f.txtInput.SelectionLength = wall.Length
        f.txtInput.SelectionStart = f.txtInput.Text.IndexOf(wall)
        ' Selecting exactly the receiver line changes cmdPanel's caption to Edit.
        Assert.Equal("Edit", f.cmdPanel.Text)
        Answer(Sub() f.cmdPanel.PerformClick(), dialog:=Sub(d)
                                                             Dim s As frm_Shapes = d
                                                             ' Edit reads the selected line back into the fields,
                                                             ' so P3's y is 1 again.
                                                             Assert.Equal("1", s.txtP3_Y.Text)
                                                             s.txtTemp.Text = 500
                                                             s.cmdOK.PerformClick()
                                                         End Sub)
        ' The edited line replaces the old one in place, with Temp added at the end.
        Assert.Equal({"<Type=Receiver,Geometry=0:0:0*0:1:0*1:1:0*1:0:0,Name=W1,Temp=500>"}, Lines("<Type=Receiver"))
    End Sub

    <Fact>
    Public Sub WrongValuesAreRefusedAndNothingIsWritten()
        Main().txtInput.Text = ""
        Insert(0, Sub(s) s.txtP1_X.Text = "a")
        ' A non-numeric corner coordinate is refused with the highlight message.
        Assert.Equal({"Error found. Please correct highlighted text"}, Messages)
        Insert(0, Sub(s)
                      s.txtP1_X.Text = 0
                      ' The corner is set back to a number so that only the emissivity is wrong.
                      s.txtE.Text = 1.5
                  End Sub)
        Assert.Equal({"Emissivity can not be greater than 1"}, Messages)
        Insert(3, Sub(s)
                      s.cmdRestore.PerformClick()
                      s.txtCW_E.Text = 2
                  End Sub)
        Assert.Equal({"Emissivity can not be greater than 1"}, Messages)
        Insert(3, Sub(s)
                      s.cmdRestore.PerformClick()
                      s.txtCW_D.Text = 0
                  End Sub)
        Assert.Equal({"At least one divider is required"}, Messages)
        ' None of the refused attempts wrote anything into the input box.
        Assert.Equal("", frm_MELNENIX.txtInput.Text)
    End Sub

    <Fact>
    Public Sub ComplexWallPointsAreAddedAndDeletedFromTheMenuAndTheGrid()
        Dim points As String() = Nothing
        Insert(3, Sub(s)
                      Dim t As New DataTable
                      t.Columns.Add("x", GetType(Single))
                      t.Columns.Add("y", GetType(Single))
                      ' The wall starts with two points, (0,0) and (4,2).
                      t.Rows.Add(0, 0) : t.Rows.Add(4, 2)
                      s.dataPoints.DataSource = t
                      s.NodeIndex = 2
                      ' The menu handlers are called directly with Nothing for sender and e;
                      ' NodeIndex chooses the node they act on.
                      s.AddPointBefore(Nothing, Nothing)
                      s.NodeIndex = 1
                      s.DeletePoint(Nothing, Nothing)
                      s.dataPoints.CurrentCell = s.dataPoints.Rows(0).Cells(0)
                      s.cmd_add.PerformClick()
                      ' With a blank row above it, the first node is still the one dragged and deleted.
                      s.NodeIndex = 1
                      ViewTest.Raise(s.Controls.Find("aPic", True).Single, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
                      s.DeletePoint(Nothing, Nothing)
                      points = t.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & ":" & r(1).ToString).ToArray
                      ' Cancel closes the editor without writing a wall into the input box.
                      s.cmdCancel.PerformClick()
                  End Sub)
        ' The blank row remains, and of the points only 4:2 is left.
        Assert.Equal({":", "4:2"}, points)
    End Sub
End Class
