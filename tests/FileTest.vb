Public Class FileTest

    ''' <summary>Types a path into the file dialog's name box and presses Save or Open.</summary>
    Friend Shared Sub Choose(ByVal d As Form, ByVal path As String)
        d.Controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        d.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
    End Sub

    <Fact>
    Public Sub SaveAsThenOpenBringsBackInputResultsCentroidAndSettings()
        Dim f As frm_melnenixMain = Main()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath, "case" & Guid.NewGuid.ToString("N"))
        ' Cancelling the Save As that New asks for keeps the case.
        Answer(Sub() f.mnuNew.PerformClick(), DialogResult.No)
        f.txtInput.Text = "unsaved"
        Answer(Sub() f.mnuNew.PerformClick(), DialogResult.Yes, Sub(d) d.Close())
        Assert.Equal("unsaved", f.txtInput.Text)
        f.txtInput.Text = "<Type=Emitter,Geometry=0:0:0*0:1:0*1:1:0*1:0:0>"
        f.txtResults.Text = "Av. incident rad. on receiver A = 1.000kW/m2"
        f.txt_X.Text = "1" : f.txt_Y.Text = "2" : f.txt_z.Text = "3"
        CC.AllData.Separator = 7
        Answer(Sub() f.mnuSaveAs.PerformClick(), dialog:=Sub(d) Choose(d, path))
        Assert.True(IO.File.Exists(path & ".melnenix"))
        Assert.Equal("MELNENIX: " & IO.Path.GetFileName(path), f.Text)

        ' New asks to save unsaved changes, then empties the case and the settings.
        f.txtInput.Text = "changed"
        Answer(Sub() f.mnuNew.PerformClick(), DialogResult.No)
        Assert.Equal({"The current file has not been saved, would you like to save this file?"}, Messages)
        Assert.Equal("", f.txtInput.Text)
        Assert.Equal(20, CC.AllData.Separator)

        f.txtInput.Text = "changed"
        Answer(Sub() f.mnuOpen.PerformClick(), DialogResult.No, Sub(d) Choose(d, path & ".melnenix"))
        Assert.Equal("<Type=Emitter,Geometry=0:0:0*0:1:0*1:1:0*1:0:0>", f.txtInput.Text)
        Assert.Equal("Av. incident rad. on receiver A = 1.000kW/m2", f.txtResults.Text)
        Assert.Equal({"1", "2", "3"}, {f.txt_X.Text, f.txt_Y.Text, f.txt_z.Text})
        Assert.Equal(7, CC.AllData.Separator)
        CC.AllData.Separator = 20

        ' Cancelling the open dialog keeps the unsaved changes unsaved.
        f.txtInput.Text = "changed"
        Answer(Sub() f.mnuOpen.PerformClick(), DialogResult.No, Sub(d) d.Close())
        Answer(Sub() f.mnuNew.PerformClick(), DialogResult.Cancel)
        Assert.Equal({"The current file has not been saved, would you like to save this file?"}, Messages)

        ' A file that holds anything but a case is refused, and the open case stays the current file.
        Dim other As String = path & "other.melnenix"
        Using s As New IO.FileStream(other, IO.FileMode.Create)
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(s, New List(Of String) From {"text"})
        End Using
        Dim otherBytes As Byte() = IO.File.ReadAllBytes(other)
        Answer(Sub() f.mnuOpen.PerformClick(), DialogResult.No, Sub(d) Choose(d, other))
        Assert.Equal(2, Messages.Count)
        Assert.StartsWith("An error occured trying to load this file.", Messages(1))
        f.mnuSave.PerformClick()
        Assert.Equal(otherBytes, IO.File.ReadAllBytes(other))
        IO.File.Delete(other)
        IO.File.Delete(path & ".melnenix")
    End Sub
End Class
