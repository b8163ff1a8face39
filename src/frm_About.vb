''' <summary>
''' Fills its labels from the assembly information when the form loads, and closes when OK is
''' clicked.
''' </summary>
Public Class frm_About

    Private Sub frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filled from the assembly information, as the splash screen does.
        ApplicationTitle.Text = My.Application.Info.Title
        ' The label's own text is the format string, so its {0} and {1} placeholders take the
        ' major and minor version numbers.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, _
                                             My.Application.Info.Version.Minor)
        Label_Company.Text = My.Application.Info.CompanyName
        Copyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
