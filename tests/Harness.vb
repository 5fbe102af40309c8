Imports System.Net
Imports System.Reflection
Imports myRSViewer
Imports ReportServer

'Windows Forms keeps one message loop per thread: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'The report server stand-in on a free localhost port, run in this process so that a test can look
'at its catalog.
Friend Class StandIn
    Friend ReadOnly Url As String
    Friend ReadOnly Server As CatalogServer

    Friend Sub New(ByVal user As String, ByVal password As String)
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Url = "http://localhost:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/reportserver"
        probe.Stop()
        Server = New CatalogServer(Url & "/", user, password)
        Dim thread As New Threading.Thread(AddressOf Server.Run) With {.IsBackground = True}
        thread.Start()
    End Sub

    'Empties the catalog but for /Sales (a folder with a description), /Sales/Q1 (a report) and /DS.
    Friend Sub Reset()
        Server.Catalog.Clear()
        For Each item In {"/Sales Folder", "/Sales/Q1 Report", "/DS DataSource"}
            Dim parts = item.Split(" "c)
            Server.Catalog(parts(0)) = New CatalogEntry With {.Path = parts(0), .TypeName = parts(1)}
        Next
        Server.Catalog("/Sales").Properties("Description") = "sales reports"
        Server.Catalog("/Sales/Q1").Definition = Text.Encoding.UTF8.GetBytes("<Report/>")
    End Sub
End Class

Friend Module Harness
    Friend ReadOnly Open As New StandIn(Nothing, Nothing)
    Friend ReadOnly Guarded As New StandIn("alice", "secret")
    Friend MessagesAnswered As Integer

    Friend Function Connect(ByVal url As String, Optional ByVal integrated As Boolean = True) As Form1
        Dim form As New Form1
        form.Show()
        form.TextBox1.Text = url
        form.chkAuth.Checked = integrated
        form.Button1.PerformClick()
        form.TreeView1.ExpandAll()
        Return form
    End Function

    'The tree node of a server path, or Nothing.
    Friend Function Node(ByVal form As Form1, ByVal path As String) As TreeNode
        Dim found As TreeNode = form.TreeView1.Nodes("/")
        For Each name In path.Split("/"c).Where(Function(part) part <> "")
            If found Is Nothing Then Exit For
            found = found.Nodes(name)
        Next
        Return found
    End Function

    Friend Sub SelectNode(ByVal form As Form1, ByVal path As String)
        form.TreeView1.SelectedNode = Node(form, path)
    End Sub

    Friend Sub ClickToolbar(ByVal form As Form1, ByVal button As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(form.toolBar1, {New ToolBarButtonClickEventArgs(button)})
    End Sub

    'Drops a node onto another, as the mouse does at the target's place on screen.
    Friend Sub Drop(ByVal form As Form1, ByVal source As TreeNode, ByVal target As TreeNode)
        Dim place = form.TreeView1.PointToScreen(New Drawing.Point(target.Bounds.X + 2, target.Bounds.Y + 2))
        Dim e As New DragEventArgs(New DataObject(source), 0, place.X, place.Y, DragDropEffects.Move, DragDropEffects.Move)
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.TreeView1, {e})
    End Sub

    'Starts dragging a node as the mouse does and gives back what the tree hands to the drag, read
    'from Mono's X11 drag loop (which runs posted calls), and then let go there without a drop.
    Friend Function Drag(ByVal form As Form1, ByVal source As TreeNode) As Object
        Dim dnd = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("Dnd", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim dragged As Object = Nothing
        form.BeginInvoke(Sub()
                             Dim data = dnd.GetType().GetField("drag_data", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dnd)
                             dragged = data.GetType().GetField("Data").GetValue(data)
                             dnd.GetType().GetField("tracking", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(dnd, False)
                             form.TreeView1.Invalidate()
                         End Sub)
        GetType(TreeView).GetMethod("OnItemDrag", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(form.TreeView1, {New ItemDragEventArgs(MouseButtons.Left, source)})
        Return dragged
    End Function

    'The visible form of type T that was opened last.
    Friend Function Opened(Of T As Form)(Optional ByVal kind As String = Nothing) As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault( _
            Function(f) f.Visible AndAlso (kind Is Nothing OrElse f.GetType().Name = kind))
    End Function

    'Answers the next dialog of type T from a timer, which ticks inside the dialog's own message loop.
    Friend Sub Answer(Of T As Form)(ByVal action As Action(Of T), Optional ByVal kind As String = Nothing)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As T = Opened(Of T)(kind)
                                   If dialog Is Nothing Then Return
                                   timer.Dispose()
                                   action(dialog)
                               End Sub
        timer.Start()
    End Sub

    Friend Sub AnswerMessage(ByVal result As DialogResult)
        Answer(Of Form)(Sub(box)
                            MessagesAnswered += 1
                            box.DialogResult = result
                        End Sub, "MessageBoxForm")
    End Sub
End Module
