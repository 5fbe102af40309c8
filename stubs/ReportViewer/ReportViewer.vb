' Stand-in for the ReportViewer control (Microsoft.Reporting.WinForms), which the package registry
' here does not serve and which renders through a real report server. It renders nothing:
' RefreshReport shows which report it was asked for.

Public Enum ProcessingMode
    Local
    Remote
End Enum

Public Class ReportServerCredentials
    Public Property NetworkCredentials As System.Net.ICredentials
End Class

Public Class ServerReport
    Public Property ReportServerUrl As Uri
    Public Property ReportPath As String
    Public ReadOnly Property ReportServerCredentials As New ReportServerCredentials
End Class

Public Class ReportViewer
    Inherits System.Windows.Forms.Label

    Public Property ProcessingMode As ProcessingMode
    Public ReadOnly Property ServerReport As New ServerReport

    Public Sub RefreshReport()
        Dim credential = TryCast(ServerReport.ReportServerCredentials.NetworkCredentials, System.Net.NetworkCredential)
        Text = ServerReport.ReportServerUrl.ToString() & vbCrLf & ServerReport.ReportPath & _
            If(credential Is Nothing, "", vbCrLf & credential.UserName)
    End Sub
End Class
