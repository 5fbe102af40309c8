''' <summary>
''' Collects a data source definition: the name and description go into strName and strDescrib, and
''' the connection and credential settings go into def. The four radio buttons pick the credential
''' mode. Each one enables its own inputs through DisableObj and sets def.CredentialRetrieval at
''' once, so OK can check against it. OK copies the inputs into def and clears bolCancel, while
''' Cancel or closing the window sets bolCancel. The form is hidden rather than closed, so a caller
''' shows it and afterwards reads bolCancel and the fields.
''' </summary>
Public Class frmDataSource
    '儲存資料來源
    Friend strDescrib As String
    Friend def As New rs.DataSourceDefinition
    Friend bolCancel As Boolean
    Friend strName As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' These are copied before validation, so they hold the typed text even when the click is
        ' rejected.
        strName = txtName.Text
        strDescrib = txtDescrib.Text
        If txtName.Text = "" Then
            MessageBox.Show("名稱不可以是空白")
            Exit Sub
        ElseIf def.CredentialRetrieval = rs.CredentialRetrievalEnum.Store And txtID.Text = "" Then
            MessageBox.Show("設定將帳號儲存在伺服器，則帳號名稱不可以是空白")
            Exit Sub
        End If
        With def
            .ConnectString = txtCnn.Text
            .Enabled = True
            ' The Specified flags follow the XML serialization pattern, in which a value field is
            ' sent only when its Specified companion is True.
            .EnabledSpecified = True
            .Extension = cmbExtension.Text
            If rb1.Checked Then
                .CredentialRetrieval = rs.CredentialRetrievalEnum.Prompt
                .WindowsCredentials = chkWindows.Checked
                .Prompt = txtPrompt.Text

            Else
                .Prompt = Nothing
                ' The order of these blocks matters. If rb2 is checked, this line first sets
                ' WindowsCredentials to False, and then the rb2 block below replaces it with
                ' chkWindows2.Checked.
                .WindowsCredentials = False
            End If
            If rb2.Checked Then
                .CredentialRetrieval = rs.CredentialRetrievalEnum.Store
                .WindowsCredentials = chkWindows2.Checked
                .ImpersonateUser = chkSetUser.Checked
                .ImpersonateUserSpecified = True
                .Password = txtPwd.Text
                .UserName = txtID.Text
            Else
                .Password = Nothing
                .UserName = Nothing
                .ImpersonateUser = False
            End If
            ' Integrated and None carry no extra inputs; the two Else branches above have already
            ' cleared the prompt and the stored-account values.
            If rb3.Checked Then .CredentialRetrieval = rs.CredentialRetrievalEnum.Integrated
            If rb4.Checked Then .CredentialRetrieval = rs.CredentialRetrievalEnum.None
        End With
        ' The caller reads bolCancel after the form hides to tell OK from Cancel.
        bolCancel = False
        Me.Hide()
    End Sub

    Private Sub rb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb1.CheckedChanged
        ' CheckedChanged fires for both the button being unchecked and the one being checked, so
        ' only the newly checked one acts.
        If rb1.Checked = True Then
            DisableObj()
            txtPrompt.Enabled = True
            chkWindows.Enabled = True
            def.CredentialRetrieval = rs.CredentialRetrievalEnum.Prompt
        End If
    End Sub
    Private Sub rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2.CheckedChanged
        If rb2.Checked = True Then
            DisableObj()
            txtID.Enabled = True
            txtPwd.Enabled = True
            chkWindows2.Enabled = True
            chkSetUser.Enabled = True
            def.CredentialRetrieval = rs.CredentialRetrievalEnum.Store
        End If
    End Sub
    Private Sub rb3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3.CheckedChanged
        If rb3.Checked = True Then
            DisableObj()
            def.CredentialRetrieval = rs.CredentialRetrievalEnum.Integrated
        End If
    End Sub
    Private Sub rb4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb4.CheckedChanged
        If rb4.Checked = True Then
            DisableObj()
            def.CredentialRetrieval = rs.CredentialRetrievalEnum.None
        End If

    End Sub
    ''' <summary>
    ''' Switching modes unchecks all three check boxes, so earlier choices are lost, while the text
    ''' boxes keep their text.
    ''' </summary>
    Private Sub DisableObj()
        txtPrompt.Enabled = False
        chkWindows.Enabled = False
        txtID.Enabled = False
        txtPwd.Enabled = False
        chkWindows2.Enabled = False
        chkSetUser.Enabled = False
        chkWindows.Checked = False
        chkWindows2.Checked = False
        chkSetUser.Checked = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        bolCancel = True
        Me.Hide()
    End Sub

    Private Sub frmDataSource_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This resets bolCancel each time the form becomes active, so a cancel from an earlier
        ' showing does not carry over.
        bolCancel = False
    End Sub

    ''' <summary>
    ''' Closing is cancelled and the form only hidden, so def and the fields survive for the caller;
    ''' closing the window while it shows counts as Cancel. OK and Cancel hide it first, which also
    ''' ends up here.
    ''' </summary>
    Private Sub frmDataSource_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.Visible Then bolCancel = True
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub frmDataSource_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This default matches the Store check in Button1_Click until a radio button changes it.
        Me.def.CredentialRetrieval = rs.CredentialRetrievalEnum.Store
    End Sub


End Class
