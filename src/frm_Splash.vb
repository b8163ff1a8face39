Public Class frm_Splash
    Private T As New Timer

    Private Sub frm_Splash_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter skips the wait and opens the main form at once.
        If e.KeyChar = Chr(Keys.Enter) Then
            TimerClick(sender, e)
        End If
    End Sub

    Private Sub frm_Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set up the dialog text at runtime according to the application's assembly information.  

        'Application title
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            'If the application title is missing, use the application name, without the extension
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        'Format version information using the version information in the application's assembly information
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, _
                                             My.Application.Info.Version.Minor)

        'Copyright info
        Label_Company.Text = My.Application.Info.CompanyName
        Copyright.Text = My.Application.Info.Copyright
        ' 6000 ms, so the splash shows for six seconds.
        T.Interval = 6000
        T.Start()
        AddHandler T.Tick, AddressOf TimerClick
    End Sub
    Private Sub TimerClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stop the timer so a later tick cannot open the main form a second time after Enter.
        T.Stop()
        Me.Visible = False
        frm_MELNENIX.Show()
    End Sub
End Class
