''' <summary>
''' Dialog for a new folder's name and description: an empty name is refused with a message,
''' otherwise OnAdd carries both texts and the form hides. Closing only hides it, so the instance
''' and its typed text are reused.
''' </summary>
Public Class AddFolder
    '按下確定時，把目錄名稱與描述交給 Form1
    Public Event OnAdd(ByVal name As String, ByVal desc As String)

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txtName.Text = "" Then
            MessageBox.Show("名稱不可以是空白")
            Exit Sub
        End If
        RaiseEvent OnAdd(txtName.Text, txtDescrib.Text)
        Me.Hide()
    End Sub

    Private Sub AddFolder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '只隱藏表單，不釋放，以便再次顯示
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
