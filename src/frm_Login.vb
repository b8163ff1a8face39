Public Class frm_Login
    ''' <summary>
    ''' True only when the code entered passes ConfirmUser. Cancel or closing leaves it False.
    ''' </summary>
    Public LoadOK As Boolean

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim HK As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Allazo\" & My.Application.Info.ProductName)
        HK.SetValue("UserCode", Trim(txtUserCode.Text))
        HK.Close()
        LoadOK = My.Application.ConfirmUser()
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
