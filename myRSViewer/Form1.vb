' Browses and edits a Reporting Services catalog from a Windows Forms window. Connecting builds a
' ReportingService2010 proxy from the entered URL plus the asmx name. It then lists the catalog
' recursively, caching each CatalogItem in col by its server path and mirroring those paths as
' TreeView nodes whose ImageIndex is the ItemType. Menu, context-menu, toolbar and drag handlers
' act on the selected node: GetRSPath turns its FullPath into a server path, the service is called
' first, and the tree changes only when that call does not throw. The ID, password and domain
' gathered for the proxy are reused by the report viewer, and every action relies on rsSrv having
' been assigned by a connect.
Imports myRSViewer.rs

Public Class Form1

    Private Const asmx As String = "/ReportService2010.asmx"  '指定 Web 服務名稱
    ''' <summary>
    ''' Keys are server paths such as "/Sales/Q1", exactly as ListChildren returns them; addNode,
    ''' EditProps and the drag handler rebuild the same key from a node's FullPath to find an entry.
    ''' </summary>
    Private col As New Collection '用來儲存 CatalogItem

    Dim rsSrv As rs.ReportingService2010
    ''' <summary>
    ''' An empty strID means no credentials have been collected yet, so the first non-integrated
    ''' connect prompts for them.
    ''' </summary>
    Dim strID As String = "" '使用者姓名
    Dim strPwd As String = "" '使用者密碼
    Dim strDomain = ""
    '來放置身分驗證用的表單
    Dim frmAu As New frmAuth
    Private WithEvents m_addFolder As New AddFolder
    Private WithEvents frmEdit As New EditItem
    Private frmDataSource As New frmDataSource

    '定義 TreeNode 所代表的物件類型
    Private Enum ItemType
        ''' <summary>
        ''' Each member's ordinal (Unknown = 0, Folder = 1, Report = 2, …) is stored as a node's
        ''' ImageIndex and compared back in later handlers. ShowTree also parses server TypeName
        ''' strings into these names, so renaming or reordering members changes both the icons and
        ''' the folder checks.
        ''' </summary>
        Unknown
        Folder
        Report
        Resource
        LinkedReport
        DataSource
        Model
        DataSet
        Component
    End Enum

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        lblMsg.Text = "" '清除顯示訊息 

        ' A new proxy is built on every connect, so a changed URL or credential choice takes
        ' effect without restarting.
        rsSrv = New rs.ReportingService2010 '實體化
        rsSrv.Url = Me.TextBox1.Text & asmx   '指定 Web 服務名稱

        '是否使用 windows 集成式驗證
        If Me.chkAuth.Checked = True Then
            '使用 Windows 內建在 IIS 中的集成式驗證
            rsSrv.Credentials = System.Net.CredentialCache.DefaultCredentials
        Else
            '使用自訂的 Form-base 驗證
            If strID = "" Then
                ' Only the first connect prompts; after that the stored values are reused until
                ' mnuAuth asks again.
                GetIDPwd()
            End If
            '把 Login 的 ID / 密碼傳給 ReportingService
            rsSrv.Credentials = New System.Net.NetworkCredential(strID, strPwd, strDomain)
        End If

        Me.Text = rsSrv.Url
        ShowTree()
        ' ShowTree reports failure only by writing to lblMsg, which was cleared at the top of this
        ' handler, so an empty label here means the listing succeeded.
        If lblMsg.Text = "" Then
            lblMsg.Text = "連線成功"
            EnableButtons(True)
        End If


    End Sub

    Private Sub GetIDPwd()
        '顯示身分驗證表單，並取得所輸入的 ID / 密碼

        If strID <> "" Then
            frmAu.strID = strID '把使用者名稱傳給表單
        Else
            frmAu.strID = Environment.UserName '目前使用者名稱
            frmAu.strDomain = Environment.UserDomainName '目前網域
        End If

        frmAu.ShowDialog() '顯示表單
        '接收被輸入的使用者資訊
        strID = frmAu.strID
        strPwd = frmAu.strPwd
        strDomain = frmAu.strDomain
    End Sub

    Private Sub mnuAuth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAuth.Click
        '顯示表單，讓使用者從新輸入身分驗證資訊
        GetIDPwd()
    End Sub

    Public Sub EnableButtons(ByVal enable As Boolean)
        '決定物件是否被啟用   

        Me.deleteButton.Enabled = enable
        Me.refreshButton.Enabled = enable
        Me.editButton.Enabled = enable
        ' The creation and view buttons are switched on whatever the argument is; only delete,
        ' refresh and edit follow it.
        Me.btnNewReport.Enabled = True
        Me.btnNewFolder.Enabled = True
        Me.btnNewDatasource.Enabled = True
        Me.btnViewReport.Enabled = True
    End Sub

    Private Sub ShowTree()
        '顯示樹狀結構
        Try

            Me.TreeView1.Nodes.Clear()
            ' Tree and cache are rebuilt together, since Collection.Add throws on a key that is
            ' already present.
            col.Clear() '清除 Collection
            ' The root gets the folder image, so it counts as a folder for IsFolder and as a drop
            ' target.
            Dim root = Me.TreeView1.Nodes.Add("/", "/", ItemType.Folder, ItemType.Folder) '新增根目錄的節點

            Dim children() As CatalogItem = Nothing '用來放置下層所有目錄元素
            ' Passing True makes the service return every descendant, not just the root's direct
            ' children.
            children = rsSrv.ListChildren("/", True)

            Dim element As CatalogItem
            ' Each item is added by its path without the leading slash, e.g. "/Sales/Q1" becomes
            ' "Sales/Q1". Any intermediate node created on the way gets this item's type, and its
            ' tooltip needs its path already in col, so each item's ancestors must be listed
            ' before it.
            For Each element In children '一項一項加入 CatalogItem
                '將目錄資訊加入 Collection
                col.Add(element, element.Path)
                '依照目錄的相對路徑，來新增 TreeNode
                addNode(element.Path.Substring(1, element.Path.Length - 1), _
                        root, CType(System.Enum.Parse(GetType(ItemType), element.TypeName), ItemType))
            Next
        Catch ex As Exception
            ' An error anywhere in the listing stops the loop, leaving the tree partly built and
            ' the message for Button1_Click to see.
            Me.lblMsg.Text = ex.Message
            Debug.WriteLine(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Walks one path segment per call, reusing an existing child or creating it. For "Sales/Q1":
    ''' the first slash is at 5, so "Sales" is handled and the call recurses on "Q1". No slash is
    ''' found there, so firstSlash becomes 2 and offset 0; "Q1" is handled and the recursion gets
    ''' "", which ends it.
    ''' </summary>
    Private Sub addNode(ByVal strPath As String, ByVal node As TreeNode, ByVal iType As ItemType)
        '新增 tree nodes 到 treeview
        If strPath.Length = 0 Then
            Exit Sub
        End If

        Dim firstSlash As Integer = strPath.IndexOf("/")
        Dim offset As Integer = 1

        ' With no slash left, the whole remainder is the last segment and there is no separator to
        ' skip.
        If firstSlash < 0 Then
            firstSlash = strPath.Length
            offset = 0
        End If


        Dim strNodeText As String = strPath.Substring(0, firstSlash)
        Dim childNode As TreeNode

        ' Children are added with their name as key, so this lookup finds a segment already
        ' created by an earlier item.
        If node.Nodes(strNodeText) Is Nothing Then
            ' Root text "/" makes FullPath "/\Sales", which becomes "//Sales" and then "/Sales"
            ' after Substring(1); that matches the col key.
            childNode = node.Nodes.Add(strNodeText, strNodeText, iType, iType)
            ' create the ToolTip Text
            childNode.ToolTipText = CType(col.Item(childNode.FullPath.Replace("\", "/").Substring(1)), _
             CatalogItem).Description
        Else
            childNode = node.Nodes(strNodeText)
        End If

        addNode(strPath.Substring(offset + firstSlash), childNode, iType)

    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        '節點選取發生改變
        If Me.mitemShowReport.Checked AndAlso Me.TreeView1.SelectedNode IsNot Nothing AndAlso _
        (Me.TreeView1.SelectedNode.ImageIndex = ItemType.Report _
        Or Me.TreeView1.SelectedNode.ImageIndex = ItemType.LinkedReport) Then
            Me.lblMsg.Text = GetRSPath()
            ' The viewer takes the bare server URL, without the asmx suffix added for the proxy.
            Me.ReportViewer1.ServerReport.ReportServerUrl = New Uri(Me.TextBox1.Text)

            Me.ReportViewer1.ServerReport.ReportPath = GetRSPath()
            ' Integrated mode sets no credentials here; otherwise the stored login is passed to
            ' the viewer.
            If (Me.chkAuth.Checked = False) Then
                Me.ReportViewer1.ServerReport.ReportServerCredentials.NetworkCredentials = _
                    New System.Net.NetworkCredential(strID, strPwd, strDomain)
            End If
            Me.ReportViewer1.RefreshReport()
        End If
    End Sub

    Private Sub cms_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cms.Opening
        '打開選單
        If TreeView1.SelectedNode Is Nothing Then
            e.Cancel = True '取消選單，不顯示
            Exit Sub
        End If
        ' Import, new folder and new data source apply only to folders, so they are hidden for any
        ' other node type.
        If TreeView1.SelectedNode.ImageIndex <> ItemType.Folder Then
            itemImport.Visible = False
            itemNewFolder.Visible = False
            itemDataSource.Visible = False
            itemSep3.Visible = False
        Else
            itemImport.Visible = True
            itemNewFolder.Visible = True
            itemDataSource.Visible = True
            itemSep3.Visible = True
        End If
    End Sub

    Private Sub itemDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemDetail.Click
        '顯示物件詳細資料
        Try
            ' Each click opens a separate modeless property window that shares this form's proxy.
            Dim frmProp As New frmProperty
            frmProp.strPath = GetRSPath()
            frmProp.rsSrv = Me.rsSrv
            frmProp.Show()
        Catch ex As Exception
            lblMsg.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The drop target must be a folder node, which includes the root.
    ''' </summary>
    Private Sub TreeView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragDrop
        If Me.TreeView1.GetNodeAt(Me.TreeView1.PointToClient(New Point(e.X, e.Y))) Is Nothing OrElse _
        Me.TreeView1.GetNodeAt(Me.TreeView1.PointToClient(New Point(e.X, e.Y))).ImageIndex <> ItemType.Folder Then
            '距所拖的目的節點必須是個目錄
            Exit Sub
        End If

        Dim dstNode As TreeNode
        dstNode = Me.TreeView1.GetNodeAt(Me.TreeView1.PointToClient(New Point(e.X, e.Y)))
        lblMsg.Text = dstNode.Name
        Me.TreeView1.SelectedNode = dstNode

        
        Dim srcNode As TreeNode
        srcNode = e.Data.GetData("System.Windows.Forms.TreeNode", True)
        ' Paths use the same FullPath mapping as col keys. Dropping "/Sales/Q1" on the root gives
        ' "" & "/" & "Q1" = "/Q1"; dropping it on Archive gives "/Archive/Q1".
        Me.lblMsg.Text = srcNode.FullPath.Replace("\", "/").Substring(1) & " 移到 " & _
            dstNode.FullPath.Replace("\", "/").Substring(1) & "/" & srcNode.Text
        ' The server move runs first, so a failure is shown before the tree or col change.
        Try
            Me.rsSrv.MoveItem(srcNode.FullPath.Replace("\", "/").Substring(1), _
                dstNode.FullPath.Replace("\", "/").Substring(1) & "/" & srcNode.Text)
        Catch ex As Exception
            Me.lblMsg.Text = ex.Message
            Exit Sub
        End Try

        Dim newNode As TreeNode
        ' The clone carries the node's key, image and child nodes to the new parent before the
        ' original is removed.
        newNode = srcNode.Clone
        dstNode.Nodes.Add(newNode)

        '更新 col 集合，將舊有節點更新為新節點資料
        Dim element As CatalogItem
        ' Items uploaded or created since the last refresh have no entry to update.
        If col.Contains(srcNode.FullPath.Replace("\", "/").Substring(1)) Then
            element = col.Item(srcNode.FullPath.Replace("\", "/").Substring(1))
            element.Path = newNode.FullPath.Replace("\", "/").Substring(1)
            ' The new key is added before the old one is removed. The entry's Path is updated too,
            ' so a later EditProps hands the edit form the moved path.
            col.Add(element, newNode.FullPath.Replace("\", "/").Substring(1))
            col.Remove(srcNode.FullPath.Replace("\", "/").Substring(1))
        End If

        '從原有節點刪除
        srcNode.Parent.Nodes.Remove(srcNode)
        Me.TreeView1.Refresh()
    End Sub

    Private Sub TreeView1_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TreeView1.DragOver
        If Me.TreeView1.GetNodeAt(Me.TreeView1.PointToClient(New Point(e.X, e.Y))) Is Nothing OrElse _
        Me.TreeView1.GetNodeAt(Me.TreeView1.PointToClient(New Point(e.X, e.Y))).ImageIndex <> ItemType.Folder Then
            '距所拖的目的節點必須是個目錄
            Exit Sub
        End If

        ' Effect is set to Move only over a folder node, so other positions cannot accept the
        ' drop.
        e.Effect = DragDropEffects.Move
        Dim dstNode As TreeNode
        dstNode = Me.TreeView1.GetNodeAt(Me.TreeView1.PointToClient(New Point(e.X, e.Y)))
        lblMsg.Text = dstNode.Name
        Me.TreeView1.SelectedNode = dstNode
    End Sub

    Private Sub TreeView1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles TreeView1.ItemDrag
        If Me.TreeView1.SelectedNode Is Nothing Then
            Exit Sub
        End If
        ' The dragged node is e.Item, which need not be the selected node; a selection is only
        ' required to exist.
        Me.TreeView1.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    Private Sub itemImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemImport.Click
        '從選單上傳報表
        UploadReports()
    End Sub

    ''' <summary>
    ''' Uploads each chosen file as a report into the selected folder, using the file name minus its
    ''' extension as the report name.
    ''' </summary>
    Private Sub UploadReports()
        '上傳報表
        Dim i As Integer
        Dim strFiles() As String

        If IsFolder() = False Then
            Exit Sub
        End If

        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            strFiles = ofd.FileNames
            ' The bar runs from 0 to the file count minus one, so a single file gives Maximum 0,
            ' and Value is set to each finished file's index.
            Me.prgBar.Maximum = strFiles.Length - 1
            Me.prgBar.Minimum = 0
            Me.prgBar.Value = 0

            For i = 0 To strFiles.Length - 1
                Dim strArray() As String = Nothing
                Dim strReportName As String
                Dim strSymbol As String = "\/"
                Dim charSeparators() As Char = strSymbol.ToCharArray
                '取得選取的報表檔名
                strArray = strFiles(i).Split(charSeparators)
                ' Both "\" and "/" are separators, so the last element is the bare file name.
                strReportName = strArray(strArray.Length - 1)

                '取得 副檔名
                Dim strExt As String = strReportName.Substring(strReportName.Length - 3, 3)
                '取得不含副檔名的報表名稱
                strReportName = strReportName.Substring(0, strReportName.Length - 4)
                '開啟檔案
                Dim fs As System.IO.Stream = System.IO.File.Open(strFiles(i), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)

                Try
                    Cursor.Current = Cursors.WaitCursor

                    ' The buffer matches the file length, and the whole file is read in one call
                    ' before the stream is closed.
                    Dim bytes(CInt(fs.Length) - 1) As [Byte]
                    ' Read the file into a byte array
                    fs.Read(bytes, 0, Fix(fs.Length))
                    'Close the File Stream
                    fs.Close()
                    'Upload new report definition
                    rsSrv.CreateCatalogItem("Report", strReportName, GetRSPath(), False, bytes, Nothing, Nothing)
                    ' Overwrite is False, so an existing name raises an exception; the Catch shows
                    ' it and the loop moves on to the next file.
                    Me.TreeView1.SelectedNode.Nodes.Add(strReportName, strReportName, ItemType.Report, ItemType.Report)
                Catch ex As Exception
                    Me.lblMsg.Text = ex.ToString
                Finally
                    Cursor.Current = Cursors.Default
                End Try
                prgBar.Value = i
            Next
            prgBar.Value = 0
        End If
        
    End Sub

    Private Sub itemNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemNewFolder.Click
        NewFolder()
    End Sub

    Private Sub NewFolder()
        '建立新目錄
        If IsFolder() = False Then
            Exit Sub
        End If
        ' The form is modeless, so OnAdd creates the folder under whatever node is selected when
        ' it fires.
        m_addFolder.Show()
    End Sub

    Private Sub m_addFolder_OnAdd(ByVal name As String, ByVal desc As String) Handles m_addFolder.OnAdd
        Try
            ' The server call comes first, so a failure leaves the tree unchanged.
            rsSrv.CreateFolder(name, GetRSPath, CreateDescription(desc))
            Me.TreeView1.SelectedNode.Nodes.Add(name, name, ItemType.Folder, ItemType.Folder)
        Catch ex As Exception
            lblMsg.Text = ex.Message
        End Try
    End Sub

    Private Sub itemDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemDelete.Click
        DeleteItems()
    End Sub

    Private Sub DeleteItems()
        '刪除選取項目
        If TreeView1.SelectedNode Is Nothing Then
            Exit Sub
        End If

        Dim delNode As TreeNode = TreeView1.SelectedNode
        Dim strPath As String = GetRSPath()
        ' The default button is No, so pressing Enter does not delete.
        If (MessageBox.Show("你確定要刪除 [" + strPath + "] 嗎？", "確認是否刪除", _
        MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
        MessageBoxDefaultButton.Button2, CType(0, MessageBoxOptions)) = Windows.Forms.DialogResult.Yes) Then

            Cursor.Current = Cursors.WaitCursor
            Try
                ' The tree node is removed only after the server delete returns without an
                ' exception.
                rsSrv.DeleteItem(strPath)
                'Remove the item from the TreeView1.       
                delNode.Parent.Nodes.Remove(delNode)
                lblMsg.Text = "刪除成功"
            Catch ex As Exception
                Me.lblMsg.Text = ex.Message
            Finally
                Cursor.Current = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub toolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles toolBar1.ButtonClick
        ' Positions are toolbar button indexes; 2, 4 and 8 fall through to Case Else and do
        ' nothing.
        Select Case toolBar1.Buttons.IndexOf(e.Button)
            Case 0 '編輯說明
                EditProps()
            Case 1 '刪除項目
                DeleteItems()
            Case 3 '重新整理樹狀結構
                ShowTree()
            Case 5 '上傳報表
                UploadReports()
            Case 6 '新增目錄
                NewFolder()
            Case 7 '新增資料來源
                CreateDataSource()

            Case 9 '立即檢視報表
                ' Keeps the menu check in step with the pushed button; mitemShowReport_Click does
                ' the reverse.
                Me.mitemShowReport.Checked = Me.btnViewReport.Pushed

            Case Else
        End Select
    End Sub

    Private Sub EditProps()
        Try
            If Me.TreeView1.SelectedNode Is Nothing Then
                Exit Sub
            End If
            ' Only items loaded by the last refresh are in col; the root and anything added since
            ' then make Item throw into the Catch.
            Me.frmEdit.item = CType(col.Item(GetRSPath), rs.CatalogItem)
            Me.frmEdit.Show()
        Catch ex As Exception
            Me.lblMsg.Text = ex.Message
        End Try
    End Sub

    Private Sub frmEdit_OnEdit(ByVal path As String, ByVal desc As String) Handles frmEdit.OnEdit
        Try
            ' Replaces the item's Description on the server.
            rsSrv.SetProperties(path, CreateDescription(desc))
        Catch ex As Exception
            Me.lblMsg.Text = ex.Message
        End Try
    End Sub

    Private Sub itemEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemEdit.Click
        Me.EditProps()
    End Sub

    Public Sub CreateDataSource()
        '新增資料來源，每一個資料來源都必須建立連接字串，以連接資料庫
        If Me.IsFolder() = False Then
            Exit Sub
        End If
        ' Shown modally; bolCancel, strName, def and strDescrib are read from the form after it
        ' returns.
        Me.frmDataSource.ShowDialog()
        ' frmDataSource ends by hiding, not closing; under Mono that leaves this form disabled.
        Me.Enabled = True
        If frmDataSource.bolCancel Then
            Exit Sub
        End If

        Try
            Dim strName As String = frmDataSource.strName
            ' Passing True lets an existing data source with this name be overwritten.
            Me.rsSrv.CreateDataSource(strName, Me.GetRSPath(), True, frmDataSource.def, _
             CreateDescription(frmDataSource.strDescrib))
            Me.TreeView1.SelectedNode.Nodes.Add(strName, strName, ItemType.DataSource, ItemType.DataSource)
            lblMsg.Text = "資料來源 [" & strName & "] 已經建立完成"
        Catch ex As Exception
            lblMsg.Text = ex.Message
        End Try
    End Sub

    Private Sub itemDataSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemDataSource.Click
        Me.CreateDataSource()
    End Sub

    Private Sub TreeView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseMove

    End Sub

    Private Sub 離開ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 離開ToolStripMenuItem.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Maps the selected node to a server path, e.g. FullPath "/\Sales\Q1" becomes "/Sales/Q1",
    ''' while no selection or the root gives "/". Each call overwrites lblMsg with the path, so a
    ''' caller's own message must be written afterwards.
    ''' </summary>
    Private Function GetRSPath() As String
        '取得目前所選擇的節點的完整 Reporting 服務路徑
        Dim strPath As String
        If TreeView1.SelectedNode Is Nothing OrElse TreeView1.SelectedNode.FullPath = "/" Then
            strPath = "/"
        Else
            strPath = TreeView1.SelectedNode.FullPath.Replace("\", "/").Substring(1)
        End If
        lblMsg.Text = strPath
        GetRSPath = strPath
    End Function

    ''' <summary>
    ''' Wraps the text in a one-element Property array named Description, the form expected by
    ''' CreateFolder, SetProperties and CreateDataSource.
    ''' </summary>
    Private Function CreateDescription(ByVal strDesc As String) As [Property]()
        Dim desc(0) As [Property]
        'Create Description property
        Dim descProp As New [Property]()
        With descProp
            .Name = "Description"
            .Value = strDesc
        End With
        desc(0) = descProp
        descProp = Nothing
        CreateDescription = desc '回傳
    End Function

    ''' <summary>
    ''' Clears lblMsg first and leaves a prompt there only when the selection is missing or is not a
    ''' folder.
    ''' </summary>
    Private Function IsFolder() As Boolean
        '是否為目錄
        lblMsg.Text = ""
        ' Because the root has the folder image, it passes this check.
        If Me.TreeView1.SelectedNode Is Nothing OrElse _
            Me.TreeView1.SelectedNode.ImageIndex <> ItemType.Folder Then
            lblMsg.Text = "請先選擇到目錄"
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub mitemShowReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mitemShowReport.Click
        Me.btnViewReport.Pushed = Me.mitemShowReport.Checked
    End Sub

    Private Sub 關於範例程式ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關於範例程式ToolStripMenuItem.Click
        ' Passing Me makes this form the splash window's owner.
        SplashScreen1.Show(Me)
    End Sub
End Class
