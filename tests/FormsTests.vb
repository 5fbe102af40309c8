Imports myRSViewer

'Log in, change password, new folder, edit description, details, view report and about.
Public Class FormsTests

    Public Sub New()
        Open.Reset()
        ' Guarded is the password-protected server of these tests: alice with secret is let in,
        ' alice with wrong is refused.
        Guarded.Reset()
    End Sub

    ''' <summary>
    ''' Sets up the credentials dialog's answer: type the ID and password, then press OK.
    ''' </summary>
    Private Sub AnswerAuth(ByVal id As String, ByVal password As String)
        Answer(Of frmAuth)(Sub(dialog)
                               dialog.txtID.Text = id
                               dialog.txtPwd.Text = password
                               dialog.Button1.PerformClick()
                           End Sub)
    End Sub

    <Fact>
    Public Sub LogInWithIdAndPassword()
        AnswerAuth("alice", "secret")
        Using form = Connect(Guarded.Url, integrated:=False)
            Assert.Equal("連線成功", form.lblMsg.Text)
            Assert.NotNull(Node(form, "/Sales/Q1"))
        End Using
    End Sub

    <Fact>
    Public Sub ARefusedPasswordShowsAndAChangedOneIsUsedFromThenOn()
        AnswerAuth("alice", "wrong")
        Using form = Connect(Guarded.Url, integrated:=False)
            ' Refused credentials come back as HTTP 401, whose message names the HTTP status; the
            ' tree stays empty and refresh stays disabled.
            Assert.Contains("HTTP status", form.lblMsg.Text)
            Assert.Null(Node(form, "/Sales"))
            Assert.False(form.refreshButton.Enabled)

            AnswerAuth("alice", "secret")
            form.mnuAuth.PerformClick()
            ' mnuAuth takes the new password through the dialog, and Button1 connects again with
            ' it.
            form.Button1.PerformClick()
            Assert.Equal("連線成功", form.lblMsg.Text)
            Assert.NotNull(Node(form, "/Sales"))
        End Using
    End Sub

    <Fact>
    Public Sub NewFolderGoesUnderTheSelectedFolderAndNeedsAName()
        Using form = Connect(Open.Url)
            SelectNode(form, "/Sales/Q1")
            form.itemNewFolder.PerformClick()
            ' A report is not a folder, so a new folder is refused and no dialog opens.
            Assert.Equal("請先選擇到目錄", form.lblMsg.Text)
            Assert.Null(Opened(Of AddFolder)())

            SelectNode(form, "/Sales")
            form.itemNewFolder.PerformClick()
            Dim dialog = Opened(Of AddFolder)()
            Dim answered = MessagesAnswered
            AnswerMessage(DialogResult.OK)
            ' An empty name gives one message and leaves the dialog showing.
            dialog.Button1.PerformClick()
            Assert.Equal(answered + 1, MessagesAnswered)
            Assert.True(dialog.Visible)

            dialog.txtName.Text = "2024"
            dialog.txtDescrib.Text = "this year"
            dialog.Button1.PerformClick()
            Assert.False(dialog.Visible)
            Assert.Equal("this year", Open.Server.Catalog("/Sales/2024").Properties("Description"))
            Assert.Equal(1, Node(form, "/Sales/2024").ImageIndex)

            'A name that is taken: the server's refusal is shown.
            form.itemNewFolder.PerformClick()
            ' The dialog kept "2024", so the same name goes again; the server refuses it and the
            ' tree must still hold one node keyed 2024.
            dialog.Button1.PerformClick()
            Assert.Contains("already exists", form.lblMsg.Text)
            Assert.Single(Node(form, "/Sales").Nodes.Find("2024", False))
        End Using
    End Sub

    <Fact>
    Public Sub EditDescriptionSetsItOnTheServer()
        Using form = Connect(Open.Url)
            SelectNode(form, "/Sales")
            form.itemEdit.PerformClick()
            Dim dialog = Opened(Of EditItem)()
            ' The label shows the item's name, not its path.
            Assert.Equal("Sales", dialog.lblName.Text)
            Assert.Equal("sales reports", dialog.txtDescrib.Text)
            dialog.txtDescrib.Text = "all sales"
            dialog.Button1.PerformClick()
            Assert.False(dialog.Visible)
            Assert.Equal("all sales", Open.Server.Catalog("/Sales").Properties("Description"))

            'The server refuses: the item is gone since the listing.
            Open.Server.Catalog.Remove("/Sales")
            form.itemEdit.PerformClick()
            dialog.Button1.PerformClick()
            Assert.Contains("cannot be found", form.lblMsg.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DetailsListThePropertiesReadFromTheServer()
        Using form = Connect(Open.Url)
            SelectNode(form, "/Sales/Q1")
            form.itemDetail.PerformClick()
            Using dialog = Opened(Of frmProperty)()
                ' Rows become name-to-value pairs; Size 9 is the byte length of Q1's definition.
                Dim values = dialog.lvProperty.Items.Cast(Of ListViewItem)().ToDictionary(Function(i) i.Text, Function(i) i.SubItems(1).Text)
                Assert.Equal("Report", values("TypeName"))
                Assert.Equal("9", values("Size"))
            End Using

            SelectNode(form, "/")
            form.itemDetail.PerformClick()
            Using dialog = Opened(Of frmProperty)()
                ' "/" has no catalog entry, so the server answers with a folder of its own making;
                ' the third row is expected to be TypeName, after Name and Path.
                Assert.Equal("Folder", dialog.lvProperty.Items(2).SubItems(1).Text)
            End Using
            Open.Server.Catalog.Remove("/Sales")
            SelectNode(form, "/Sales")
            Dim answered = MessagesAnswered
            AnswerMessage(DialogResult.OK)
            ' With /Sales gone, reading its properties fails with one message, yet the form still
            ' opens and is disposed here.
            form.itemDetail.PerformClick()
            Assert.Equal(answered + 1, MessagesAnswered)
            Opened(Of frmProperty)().Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub ViewReportNowPointsTheViewerAtTheSelectedReport()
        AnswerAuth("alice", "secret")
        Using form = Connect(Guarded.Url, integrated:=False)
            Dim viewer = form.SplitContainer1.Panel2.Controls.OfType(Of Microsoft.Reporting.WinForms.ReportViewer)().Single()
            SelectNode(form, "/Sales/Q1")
            ' The viewer stays blank until a report is shown.
            Assert.Equal("", viewer.Text)

            form.mitemShowReport.PerformClick()
            Assert.True(form.btnViewReport.Pushed)
            SelectNode(form, "/Sales")
            ' With Show Report on, moving the selection away and back to Q1 points the viewer at
            ' that report, with the server URL and the user alice.
            SelectNode(form, "/Sales/Q1")
            Assert.Equal(Guarded.Url & vbCrLf & "/Sales/Q1" & vbCrLf & "alice", viewer.Text)

            'The toolbar's toggle, as a click leaves it, turns the option off again.
            form.btnViewReport.Pushed = False
            ClickToolbar(form, form.btnViewReport)
            Assert.False(form.mitemShowReport.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheSplashScreenOverForm1()
        Using form As New Form1
            form.Show()
            ' The about box is owned by Form1; unlike AddFolder and EditItem, which cancel
            ' closing, it is disposed by its button's Close.
            form.關於範例程式ToolStripMenuItem.PerformClick()
            Dim about = Opened(Of SplashScreen1)()
            Assert.Same(form, about.Owner)
            ' "1.0" is the major and minor part of the assembly version.
            Assert.Contains("1.0", about.Version.Text)
            about.Button1.PerformClick()
            Assert.True(about.IsDisposed)
        End Using
    End Sub
End Class
