''' <summary>
''' Opens frm_Options from the Options menu item. It checks what OK writes into CC.AllData and the
''' global flux limits, what Restore puts back in the fields, and that a non-numeric entry is
''' refused. The form is modal, so all work on it runs in Answer's dialog callback. CC.AllData is
''' replaced at the end so later tests start from defaults.
''' </summary>
Public Class OptionsTest

    <Fact>
    Public Sub OkStoresEveryFieldRestoreFillsDefaultsAndBadInputIsRefused()
        Dim f As frm_melnenixMain = Main()
        Answer(Sub() f.MenuItem2.PerformClick(), dialog:=Sub(d)
                                                             Dim o As frm_Options = d
                                                             ' 298 is the default ambient, which confirms the
                                                             ' form starts from unchanged settings.
                                                             Assert.Equal("298", o.txtAmbient.Text)
                                                             ' Numbers assigned to Text are turned into strings
                                                             ' by VB's implicit conversion.
                                                             o.txtAmbient.Text = 300 : o.txtEmissivity.Text = 0.8 : o.txtDivider.Text = 5 : o.txtSeparator.Text = 10
                                                             o.chkShowTime.Checked = False : o.chkMakeTransparent.Checked = False : o.chk_HidePerimeterPoints.Checked = True
                                                             o.radReverseTrue.Checked = True : o.Rad_FaceTrue.Checked = True : o.rad_ChkShadowFalse.Checked = True
                                                             o.rad_IncludeTransTrue.Checked = True : o.Rad_RedtoGreen.Checked = True : o.rad_PlotAvFlux.Checked = True
                                                             o.Chk_ManuallySetFluxLimits.Checked = True : o.txt_Max.Text = 50 : o.txt_Min.Text = 5
                                                             o.lab_Colour.BackColor = Color.Gray
                                                             o.CmdOK.PerformClick()
                                                         End Sub)
        With CC.AllData
            Assert.Equal({300.0F, 0.8F, 5.0F}, {.Temp, .E, .D})
            ' The red-to-green choice is stored as ColorBar 1, and the label's back colour is
            ' stored as an ARGB integer.
            Assert.Equal({10, 1, Color.Gray.ToArgb}, {.Separator, .ColorBar, .BackColor})
            ' Each radio pair is stored as one Boolean; choosing average flux sets PlotPeakFlux to
            ' False.
            Assert.Equal({False, False, True, True, True, False, True, False, True},
                         {.ShowTimeOutPut, .MakeTransparent, .HidePerimeterPoint, .Reverse, .FaceEmitter, .ChkShadow, .IncludeTrans, .PlotPeakFlux, .UseManualLimts})
            Assert.Equal({50.0, 5.0}, {CDbl(.Q_Man_Max), CDbl(.Q_Man_Min)})
        End With
        ' OK also copies the manual limits into the globals Q_Max and Q_Min.
        Assert.Equal({50.0, 5.0}, {Q_Max, Q_Min})

        Answer(Sub() f.MenuItem2.PerformClick(), dialog:=Sub(d)
                                                             Dim o As frm_Options = d
                                                             o.cmdRestore.PerformClick()
                                                             ' Restore refills the defaults: ambient 298,
                                                             ' emissivity 1, divider 20, separator 20, and flux
                                                             ' limits 100 and 0.
                                                             Assert.Equal({"298", "1", "20", "20", "100", "0"}, {o.txtAmbient.Text, o.txtEmissivity.Text, o.txtDivider.Text, o.txtSeparator.Text, o.txt_Max.Text, o.txt_Min.Text})
                                                             Assert.True(o.radReverseFalse.Checked And o.Rad_FaceFalse.Checked And o.rad_ChkShadowTrue.Checked And o.Rad_FullColorBar.Checked And o.rad_PlotPeakFlux.Checked)
                                                             Assert.False(o.Chk_ManuallySetFluxLimits.Checked)
                                                             ' A non-numeric ambient makes OK show one
                                                             ' input-error message; Close ends the modal dialog
                                                             ' in case OK left it open.
                                                             o.txtAmbient.Text = "hot"
                                                             o.CmdOK.PerformClick()
                                                             o.Close()
                                                         End Sub)
        Assert.StartsWith("An input error has been found, please correct: ", Messages.Single)
        ' The refused OK stored nothing, so Temp still holds the 300 from the first round.
        Assert.Equal(300.0F, CC.AllData.Temp)
        CC.AllData = New Save_2.Data
    End Sub
End Class
