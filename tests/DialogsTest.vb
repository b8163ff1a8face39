Imports Microsoft.Win32

Public Class DialogsTest

    <Fact>
    Public Sub AxisGridSettingsAreStoredZeroSpacingIsRefusedAndClosingEnablesTheButton()
        Dim f As frm_melnenixMain = Main()
        f.cmdAxis.PerformClick()
        ' The axis button stays disabled while the frm_ShowAxis window is open; closing that
        ' window re-enables it further down.
        Assert.False(f.cmdAxis.Enabled)
        Dim axis As frm_ShowAxis = Application.OpenForms.OfType(Of frm_ShowAxis).Single
        axis.chkAllAxis.Checked = True
        axis.chkPlane1.Checked = True
        axis.txtLocation1.Text = "1.5"
        axis.txtOriginZ.Text = "-2"
        axis.txtGridSize.Text = "2"
        axis.txtLineSize.Text = "0.1"
        ' The values reach CC.AllData only when the controls are validated, so validation is
        ' forced here before the stored values are checked.
        axis.ValidateChildren()
        With CC.AllData
            Assert.True(.AllAxisOnOff And .GridAxis(1).AxisOnOff And Not .GridAxis(0).AxisOnOff)
            ' The plane 1 checkbox drives GridAxis(1) and leaves GridAxis(0) off; txtOriginZ is
            ' stored in Origin(2), the third coordinate.
            Assert.Equal({1.5F, -2.0F, 2.0F, 0.1F}, {.GridAxis(1).Location, .Origin(2), .AxisGridSize, .GridLineSize})
        End With

        axis.txtGridSize.Text = "0"
        Answer(Sub() axis.ValidateChildren())
        Assert.Equal({"The grid spacing must be greater than zero"}, Messages)
        ' Only one message comes back after this validation, the one about the origin, so the zero
        ' spacing has already been put back.
        axis.txtOriginX.Text = "x"
        Answer(Sub() axis.ValidateChildren())
        Assert.Equal({"Please enter a number"}, Messages)
        ' A refused entry changes nothing: the stored spacing stays 2 and the box shows "2" again.
        Assert.Equal(2.0F, CC.AllData.AxisGridSize)
        Assert.Equal("2", axis.txtGridSize.Text)

        axis.Close()
        Assert.True(f.cmdAxis.Enabled)
        ' AllAxisOnOff is shared state, so it is turned off again for the tests that follow.
        CC.AllData.AllAxisOnOff = False
    End Sub

    <Fact>
    Public Sub LoginWithACodeThatIsNotValidLeavesLoadOKFalse()
        ' Logging in writes a UserCode value under this per-user key; whether the key already
        ' existed decides how the test cleans up.
        Dim keyName As String = "Software\Allazo\" & Global.MELNENIX.My.MyProject.Application.Info.ProductName
        Dim existed As Boolean = Registry.CurrentUser.OpenSubKey(keyName) IsNot Nothing
        Dim login As New frm_Login
        Try
            ' ShowDialog blocks, so the code is typed and OK is pressed from Answer's dialog
            ' callback while the login form is up.
            Answer(Sub() login.ShowDialog(), dialog:=Sub(d)
                                                         login.txtUserCode.Text = "12-34-56"
                                                         login.cmdOK.PerformClick()
                                                     End Sub)
            Assert.False(login.LoadOK)
            Assert.Equal({"Your license period has expired.  Please seek a license key from www.vendor.example"}, Messages)
        Finally
            ' If the key existed before, only the value the test added is deleted; otherwise the
            ' whole key tree the test created is removed.
            If existed Then Registry.CurrentUser.OpenSubKey(keyName, True).DeleteValue("UserCode") Else Registry.CurrentUser.DeleteSubKeyTree(keyName)
        End Try
    End Sub

    <Fact>
    Public Sub CheckDateRefusesAnExpiredLicenceAndALastUseInTheFuture()
        With Global.MELNENIX.My.MyProject.Application
            ' A first date of yesterday gives the expiry message. In the next call the second date
            ' is two days ahead of today, which gives the system-date message even though the
            ' first date is ten days ahead.
            Answer(Sub() Assert.False(.CheckDate(Today.AddDays(-1), Today, Today, True)))
            Assert.Equal({"Your license period has expired.  Please seek a license key from www.vendor.example"}, Messages)
            Answer(Sub() Assert.False(.CheckDate(Today.AddDays(10), Today.AddDays(2), Today, True)))
            Assert.Equal({"Your system date is invalid." & vbLf & vbCr & "Please change it now."}, Messages)
        End With
    End Sub
End Class
