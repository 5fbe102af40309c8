''' <summary>
''' Credentials dialog: each showing fills ID and domain from the fields and blanks the password
''' box; OK copies all three boxes back into the fields for the caller, and closing otherwise leaves
''' them unchanged.
''' </summary>
Public Class frmAuth
    '身分驗證資訊，由 Form1 傳入並取回
    Friend strID As String
    Friend strPwd As String
    Friend strDomain As String

    Private Sub frmAuth_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        '每次顯示時，帶出目前的帳號與網域
        If Me.Visible Then
            txtID.Text = strID
            txtDomain.Text = strDomain
            txtPwd.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        strID = txtID.Text
        strPwd = txtPwd.Text
        strDomain = txtDomain.Text
        Me.Close()
    End Sub
End Class
