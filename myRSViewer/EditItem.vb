''' <summary>
''' Edits the description of item: each showing reloads its name and description, and OK raises
''' OnEdit with the item's path and the new text, then hides.
''' </summary>
Public Class EditItem
    '要編輯說明的物件
    Friend item As rs.CatalogItem
    Public Event OnEdit(ByVal path As String, ByVal desc As String)

    Private Sub EditItem_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        '每次顯示時，帶出物件的名稱與描述
        If Me.Visible Then
            ' item must be set before the form is shown; the Visible check skips the event that
            ' hiding also fires.
            lblName.Text = item.Name
            txtDescrib.Text = item.Description
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RaiseEvent OnEdit(item.Path, txtDescrib.Text)
        Me.Hide()
    End Sub

    Private Sub EditItem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '只隱藏表單，不釋放，以便再次顯示
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
