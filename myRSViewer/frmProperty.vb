''' <summary>
''' Lists strPath's properties as name and value rows; strPath and rsSrv must be set before loading,
''' and a failure shows as a message while the form still opens.
''' </summary>
Public Class frmProperty
    '要顯示的物件路徑，與已連線的報表服務
    Friend strPath As String
    Friend rsSrv As rs.ReportingService2010

    Private Sub frmProperty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '向伺服器讀取物件的屬性，逐一列出名稱與值
        Me.Text = strPath
        Try
            For Each prop As rs.Property In rsSrv.GetProperties(strPath, Nothing)
                lvProperty.Items.Add(prop.Name).SubItems.Add(prop.Value)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
