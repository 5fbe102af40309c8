Imports System.Reflection
Imports myRSViewer

'Connect, refresh, delete, move, new data source and upload, through Form1 against the stand-in.
Public Class CatalogTests

    Public Sub New()
        ' xUnit makes a new instance for each test, so every test begins from a reset catalog,
        ' which these tests expect to hold the folder /Sales, its report /Sales/Q1 and the data
        ' source /DS.
        Open.Reset()
    End Sub

    <Fact>
    Public Sub ConnectListsTheWholeCatalog()
        ' Put straight into the server's catalog before connecting, so the first listing must show
        ' it.
        Open.Server.Catalog("/Logo.png") = New ReportServer.CatalogEntry With {.Path = "/Logo.png", .TypeName = "Resource"}
        Using form = Connect(Open.Url)
            Assert.Equal("連線成功", form.lblMsg.Text)
            Assert.True(form.refreshButton.Enabled)
            ' Icons are checked by index: 1 folder, 2 report, 3 resource, 5 data source.
            Assert.Equal(1, Node(form, "/Sales").ImageIndex)
            Assert.Equal("sales reports", Node(form, "/Sales").ToolTipText)
            Assert.Equal(2, Node(form, "/Sales/Q1").ImageIndex)
            Assert.Equal(5, Node(form, "/DS").ImageIndex)
            Assert.Equal(3, Node(form, "/Logo.png").ImageIndex)
        End Using
    End Sub

    <Fact>
    Public Sub RefreshReadsTheTreeAgain()
        Using form = Connect(Open.Url)
            ' The catalog changes on the server without the form knowing, so only a new listing
            ' can drop /DS and show /Stock.
            Open.Server.Catalog.Remove("/DS")
            Open.Server.Catalog("/Stock") = New ReportServer.CatalogEntry With {.Path = "/Stock", .TypeName = "Folder"}
            ClickToolbar(form, form.refreshButton)
            Assert.Null(Node(form, "/DS"))
            Assert.NotNull(Node(form, "/Stock"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAsksFirstAndLeavesAFailuresError()
        Using form = Connect(Open.Url)
            SelectNode(form, "/DS")
            ' Answering No must leave the server untouched.
            AnswerMessage(DialogResult.No)
            form.itemDelete.PerformClick()
            Assert.True(Open.Server.Catalog.ContainsKey("/DS"))

            AnswerMessage(DialogResult.Yes)
            form.itemDelete.PerformClick()
            Assert.False(Open.Server.Catalog.ContainsKey("/DS"))
            Assert.Null(Node(form, "/DS"))
            Assert.Equal("刪除成功", form.lblMsg.Text)

            ' Gone on the server but still in the tree, so the delete reaches the server and its
            ' "cannot be found" fault ends up in lblMsg.
            Open.Server.Catalog.Remove("/Sales/Q1")
            SelectNode(form, "/Sales/Q1")
            AnswerMessage(DialogResult.Yes)
            form.itemDelete.PerformClick()
            Assert.Contains("cannot be found", form.lblMsg.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DraggingOntoAFolderMovesTheDraggedItem()
        Using form = Connect(Open.Url)
            ' Q1 stays selected to show that the dragged node, not the selected one, is what
            ' moves.
            SelectNode(form, "/Sales/Q1")
            Drop(form, Drag(form, Node(form, "/DS")), Node(form, "/Sales"))
            Assert.Equal("DataSource", Open.Server.Catalog("/Sales/DS").TypeName)
            Assert.False(Open.Server.Catalog.ContainsKey("/DS"))
            Assert.True(Open.Server.Catalog.ContainsKey("/Sales/Q1"))
            Assert.Null(Node(form, "/DS"))
            Assert.Equal(5, Node(form, "/Sales/DS").ImageIndex)

            'A folder made since the last refresh.
            SelectNode(form, "/")
            form.itemNewFolder.PerformClick()
            Opened(Of AddFolder)().txtName.Text = "Stock"
            Opened(Of AddFolder)().Button1.PerformClick()
            ' This node came from the dialog, not from a listing, yet it must drag like the
            ' others.
            Drop(form, Drag(form, Node(form, "/Stock")), Node(form, "/Sales"))
            Assert.True(Open.Server.Catalog.ContainsKey("/Sales/Stock"))
            Assert.Null(Node(form, "/Stock"))
            Assert.NotNull(Node(form, "/Sales/Stock"))

            'A folder dropped into itself: the server's refusal is shown.
            Drop(form, Drag(form, Node(form, "/Sales")), Node(form, "/Sales/Stock"))
            ' The target "/Sales/Stock/Sales" starts with "/Sales/", which the server refuses, and
            ' the tree must keep /Sales/Stock where it was.
            Assert.Contains("into itself", form.lblMsg.Text)
            Assert.NotNull(Node(form, "/Sales/Stock"))
        End Using
    End Sub

    <Fact>
    Public Sub NewDataSourceSendsItsDefinition()
        Using form = Connect(Open.Url)
            SelectNode(form, "/Sales")
            ' The dialog's answer is set up before the click that opens it.
            Answer(Of frmDataSource)(Sub(dialog)
                                         dialog.txtName.Text = "Northwind"
                                         dialog.txtDescrib.Text = "demo data"
                                         ' rb1 is expected to send CredentialRetrieval Prompt, and
                                         ' chkWindows WindowsCredentials true.
                                         dialog.rb1.Checked = True
                                         dialog.chkWindows.Checked = True
                                         dialog.Button1.PerformClick()
                                     End Sub)
            form.itemDataSource.PerformClick()
            Dim entry = Open.Server.Catalog("/Sales/Northwind")
            ' Reads a child of the raw Definition the server stored, by local name, giving Nothing
            ' when that element was not sent; it reads through the variable entry, so reassigning
            ' entry redirects it.
            Dim sent = Function(name As String) entry.DataSource.Elements().SingleOrDefault(Function(e) e.Name.LocalName = name)?.Value
            Assert.Equal("demo data", entry.Properties("Description"))
            Assert.Equal("Prompt", sent("CredentialRetrieval"))
            Assert.Equal("true", sent("WindowsCredentials"))
            Assert.Equal(5, Node(form, "/Sales/Northwind").ImageIndex)
            Assert.True(form.Enabled)

            'The same dialog again, storing an ID and impersonating it.
            Answer(Of frmDataSource)(Sub(dialog)
                                         ' txtName is not set again, so the dialog must keep
                                         ' Northwind from the first time, and the create must
                                         ' overwrite the existing data source.
                                         dialog.rb2.Checked = True
                                         dialog.txtID.Text = "sa"
                                         dialog.chkSetUser.Checked = True
                                         dialog.Button1.PerformClick()
                                     End Sub)
            form.itemDataSource.PerformClick()
            ' The server builds a new catalog entry on overwrite, so entry is fetched again for
            ' sent to see the new definition.
            entry = Open.Server.Catalog("/Sales/Northwind")
            Assert.Equal("Store", sent("CredentialRetrieval"))
            Assert.Equal("sa", sent("UserName"))
            Assert.Equal("true", sent("ImpersonateUser"))
            Assert.Equal("false", sent("WindowsCredentials"))

            'Closing the window cancels.
            Dim count = Node(form, "/Sales").Nodes.Count
            Answer(Of frmDataSource)(Sub(dialog) dialog.Close())
            form.itemDataSource.PerformClick()
            ' Cancelling must add no node under /Sales.
            Assert.Equal(count, Node(form, "/Sales").Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub NewDataSourceRefusesAnEmptyNameOrStoredCredentialsWithoutIdAndCancels()
        Using form = Connect(Open.Url)
            SelectNode(form, "/")
            ' Two messages are expected, for the empty name and then for stored credentials
            ' without an ID; the dialog stays open until Button2 cancels it.
            Dim answered = MessagesAnswered
            Answer(Of frmDataSource)(Sub(dialog)
                                         AnswerMessage(DialogResult.OK)
                                         dialog.Button1.PerformClick()
                                         dialog.txtName.Text = "Northwind"
                                         AnswerMessage(DialogResult.OK)
                                         dialog.Button1.PerformClick()
                                         Assert.True(dialog.Visible)
                                         dialog.Button2.PerformClick()
                                     End Sub)
            form.itemDataSource.PerformClick()
            Assert.Equal(answered + 2, MessagesAnswered)
            ' Still the three items of the reset catalog: nothing was created.
            Assert.Equal(3, Open.Server.Catalog.Count)
            Assert.Null(Node(form, "/Northwind"))
        End Using
    End Sub

    <Fact>
    Public Sub UploadSendsEachFileExactlyAsAReport()
        ' A fresh, randomly named folder keeps runs from sharing files.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim files = {IO.Path.Combine(folder, "Q2.rdl"), IO.Path.Combine(folder, "Stock.list.rdl")}
        IO.File.WriteAllText(files(0), "<Report>2</Report>")
        ' The extra dot checks that only the last extension is cut, giving the report name
        ' Stock.list, and the trailing line feed checks that bytes go up unchanged.
        IO.File.WriteAllText(files(1), "<Report><Body/></Report>" & vbLf)
        Using form = Connect(Open.Url)
            SelectNode(form, "/Sales")
            Answer(Of Form)(Sub(dialog)
                                'Mono's file dialog: type the names into its file name box and press Open.
                                Dim part = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form.ofd)
                                ' Several files go in the one box, each quoted and separated by a
                                ' space.
                                CType(part("fileNameComboBox"), ComboBox).Text = String.Join(" ", files.Select(Function(f) """" & f & """"))
                                CType(part("openSaveButton"), Button).PerformClick()
                            End Sub, "DialogForm")
            'The first file is open in another program meanwhile.
            Using other As New IO.FileStream(files(0), IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.ReadWrite)
                form.itemImport.PerformClick()
            End Using
            For Each file In files
                Dim name = IO.Path.GetFileNameWithoutExtension(file)
                ' The stored definition must equal the file byte for byte.
                Assert.Equal(IO.File.ReadAllBytes(file), Open.Server.Catalog("/Sales/" & name).Definition)
                Assert.Equal(2, Node(form, "/Sales/" & name).ImageIndex)
            Next
        End Using
    End Sub
End Class
