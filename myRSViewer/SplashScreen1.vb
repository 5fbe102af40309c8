''' <summary>
''' About box: shows the assembly title and fills the version label, whose designer text is the
''' format string, with the major and minor version; the button closes it.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '顯示程式的標題與版本
        ApplicationTitle.Text = My.Application.Info.Title
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
