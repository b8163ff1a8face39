Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary

Public Class MainWindowTest

    <Fact>
    Public Sub TrialStartsOnFirstUseAndACommandLineFileIsOpened()
        Dim app = Global.MELNENIX.My.MyProject.Application
        ' The trial file sits in the all-users application data folder; its first line holds the
        ' trial end date in Date.ToBinary form.
        Dim trial As String = Global.MELNENIX.My.MyProject.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "/S258456" & app.Info.ProductName
        ' The file's current contents are kept so the machine's real trial state can be written
        ' back in Finally.
        Dim saved As String = If(IO.File.Exists(trial), IO.File.ReadAllText(trial), Nothing)
        Try
            IO.File.Delete(trial)
            ' When there is no trial file, ConfirmUser succeeds and writes one ending 30 days from
            ' today; a second call then accepts the file it just wrote.
            Assert.True(app.ConfirmUser())
            Assert.Equal(Today.AddDays(30), Date.FromBinary(CLng(IO.File.ReadAllLines(trial)(0))))
            Assert.True(app.ConfirmUser())
        Finally
            If saved Is Nothing Then IO.File.Delete(trial) Else IO.File.WriteAllText(trial, saved)
        End Try

        Dim path As String = IO.Path.GetTempFileName
        ' A case file is a BinaryFormatter graph of Save_2, with the case text in
        ' AllData.InputText.
        Dim data As New Save_2 With {.AllData = New Save_2.Data With {.InputText = "<Type=Emitter,Geometry=0:0:0*0:1:0*1:1:0*1:0:0>"}}
        Using s As New IO.FileStream(path, IO.FileMode.Create)
            Call New BinaryFormatter().Serialize(s, data)
        End Using
        ' As at start, no panels are loaded when the window that opens the file is made.
        ResetVaribles()
        Dim opened As frm_melnenixMain = Nothing
        ' Building the window with a path opens that file. Answer would record any message box the
        ' opening raised, and none is expected.
        Answer(Sub() opened = New frm_melnenixMain(path))
        Assert.Empty(Messages)
        Assert.Equal(data.AllData.InputText, opened.txtInput.Text)
        IO.File.Delete(path)
        ' CC.AllData is replaced with a new Data so the opened case's settings don't reach other
        ' tests.
        CC.AllData = New Save_2.Data
    End Sub

    <Fact>
    Public Sub TemperatureAndFluxConverterFillEachOther()
        Dim f As frm_melnenixMain = Main()
        f.txtTemp.Focus()
        ' 1000 K gives 56.25 kW/m2, which is 5.67e-8 × (1000⁴ − 298⁴) W/m2: 56.70 minus about 0.45
        ' for the 298 K ambient.
        f.txtTemp.Text = "01000.00 K"
        Assert.Equal("00056.25 kW/m2", f.txtRad.Text)
        f.txtRad.Focus()
        f.txtRad.Text = "00056.25 kW/m2"
        ' Converting back is checked within ±0.1 K, because the displayed 56.25 is rounded.
        Assert.InRange(CDbl(Strings.Left(f.txtTemp.Text, 8)), 999.9, 1000.1)
    End Sub

    <Fact>
    Public Sub PasteTextPutsTheClipboardIntoTheInputBox()
        Dim f As frm_melnenixMain = Main()
        f.txtInput.Text = ""
        Clipboard.SetText("<Type=Receiver>")
        ' Button2 pastes the clipboard text into the input box.
        f.Button2.PerformClick()
        Assert.Equal("<Type=Receiver>", f.txtInput.Text)
        ' Ctrl+X is left to the text box; no menu item takes it.
        Dim cmdKey As MethodInfo = GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' ProcessCmdKey returns False for Ctrl+X, so the form handles no such shortcut itself. Any
        ' message box would be cancelled and recorded, and none appears.
        Answer(Sub() Assert.False(cmdKey.Invoke(f, {New Message, Keys.Control Or Keys.X})), DialogResult.Cancel)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub HelpShowsTheAboutBoxAndReportsAMissingManual()
        Dim f As frm_melnenixMain = Main()
        Dim shown As String() = Nothing
        Answer(Sub() f.About.PerformClick(), dialog:=Sub(d)
                                                         Dim a As frm_About = d
                                                         shown = {a.ApplicationTitle.Text, a.Version.Text, a.Label_Company.Text, a.Copyright.Text}
                                                         a.cmdOK.PerformClick()
                                                     End Sub)
        Assert.Equal({"MELNENIX", "Version 1.07", "TORVANIA", "Copyright © TORVANIA"}, shown)
        ' Pointing the manual path at a file that doesn't exist makes the Help item show exactly
        ' one message.
        CC.AllData.ManualFilePath = IO.Path.Combine(IO.Path.GetTempPath, "no such manual.pdf")
        Answer(Sub() f.UserManual.PerformClick())
        Assert.Equal(1, Messages.Count)
        CC.AllData = New Save_2.Data
    End Sub
End Class
