<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ss = New System.Windows.Forms.StatusStrip()
        Me.lblMsg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.檔案ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAuth = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.離開ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.檢視VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mitemShowReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.說明HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.關於範例程式ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itemDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.itemImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemDataSource = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemNewFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemSep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.itemDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.toolbarImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.toolBar1 = New System.Windows.Forms.ToolBar()
        Me.editButton = New System.Windows.Forms.ToolBarButton()
        Me.deleteButton = New System.Windows.Forms.ToolBarButton()
        Me.separatorButton = New System.Windows.Forms.ToolBarButton()
        Me.refreshButton = New System.Windows.Forms.ToolBarButton()
        Me.separateButton2 = New System.Windows.Forms.ToolBarButton()
        Me.btnNewReport = New System.Windows.Forms.ToolBarButton()
        Me.btnNewFolder = New System.Windows.Forms.ToolBarButton()
        Me.btnNewDatasource = New System.Windows.Forms.ToolBarButton()
        Me.SeparatorButton3 = New System.Windows.Forms.ToolBarButton()
        Me.btnViewReport = New System.Windows.Forms.ToolBarButton()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.chkAuth = New System.Windows.Forms.CheckBox()
        Me.ss.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.cms.SuspendLayout()
        Me.SuspendLayout()
        '
        'ss
        '
        Me.ss.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblMsg, Me.prgBar})
        Me.ss.Location = New System.Drawing.Point(0, 520)
        Me.ss.Name = "ss"
        Me.ss.Size = New System.Drawing.Size(737, 22)
        Me.ss.TabIndex = 2
        Me.ss.Text = "StatusStrip1"
        '
        'lblMsg
        '
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(0, 17)
        '
        'prgBar
        '
        Me.prgBar.Name = "prgBar"
        Me.prgBar.Size = New System.Drawing.Size(100, 16)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.檔案ToolStripMenuItem, Me.檢視VToolStripMenuItem, Me.說明HToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(737, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '檔案ToolStripMenuItem
        '
        Me.檔案ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAuth, Me.ToolStripSeparator2, Me.離開ToolStripMenuItem})
        Me.檔案ToolStripMenuItem.Name = "檔案ToolStripMenuItem"
        Me.檔案ToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.檔案ToolStripMenuItem.Text = "檔案(&F)"
        '
        'mnuAuth
        '
        Me.mnuAuth.Name = "mnuAuth"
        Me.mnuAuth.Size = New System.Drawing.Size(118, 22)
        Me.mnuAuth.Text = "更換密碼"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(115, 6)
        '
        '離開ToolStripMenuItem
        '
        Me.離開ToolStripMenuItem.Name = "離開ToolStripMenuItem"
        Me.離開ToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.離開ToolStripMenuItem.Text = "離開(&X)"
        '
        '檢視VToolStripMenuItem
        '
        Me.檢視VToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mitemShowReport})
        Me.檢視VToolStripMenuItem.Name = "檢視VToolStripMenuItem"
        Me.檢視VToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.檢視VToolStripMenuItem.Text = "檢視(&V)"
        '
        'mitemShowReport
        '
        Me.mitemShowReport.CheckOnClick = True
        Me.mitemShowReport.Name = "mitemShowReport"
        Me.mitemShowReport.Size = New System.Drawing.Size(142, 22)
        Me.mitemShowReport.Text = "立即呈現報表"
        '
        '說明HToolStripMenuItem
        '
        Me.說明HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.關於範例程式ToolStripMenuItem})
        Me.說明HToolStripMenuItem.Name = "說明HToolStripMenuItem"
        Me.說明HToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.說明HToolStripMenuItem.Text = "說明(&H)"
        '
        '關於範例程式ToolStripMenuItem
        '
        Me.關於範例程式ToolStripMenuItem.Name = "關於範例程式ToolStripMenuItem"
        Me.關於範例程式ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.關於範例程式ToolStripMenuItem.Text = "關於範例程式(&A)"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Location = New System.Drawing.Point(90, 56)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(468, 22)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = "http://localhost/reportserver"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(662, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "登入(&C)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 82)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreeView1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ReportViewer1)
        Me.SplitContainer1.Size = New System.Drawing.Size(737, 435)
        Me.SplitContainer1.SplitterDistance = 245
        Me.SplitContainer1.TabIndex = 6
        '
        'TreeView1
        '
        Me.TreeView1.AllowDrop = True
        Me.TreeView1.ContextMenuStrip = Me.cms
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 1
        Me.TreeView1.Size = New System.Drawing.Size(245, 435)
        Me.TreeView1.TabIndex = 0
        '
        'cms
        '
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itemDetail, Me.ToolStripSeparator1, Me.itemImport, Me.itemDataSource, Me.itemNewFolder, Me.itemSep3, Me.itemDelete, Me.itemEdit})
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(143, 148)
        '
        'itemDetail
        '
        Me.itemDetail.Name = "itemDetail"
        Me.itemDetail.Size = New System.Drawing.Size(142, 22)
        Me.itemDetail.Text = "物件細節"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(139, 6)
        '
        'itemImport
        '
        Me.itemImport.Name = "itemImport"
        Me.itemImport.Size = New System.Drawing.Size(142, 22)
        Me.itemImport.Text = "上傳報表"
        '
        'itemDataSource
        '
        Me.itemDataSource.Name = "itemDataSource"
        Me.itemDataSource.Size = New System.Drawing.Size(142, 22)
        Me.itemDataSource.Text = "新增資料來源"
        '
        'itemNewFolder
        '
        Me.itemNewFolder.Name = "itemNewFolder"
        Me.itemNewFolder.Size = New System.Drawing.Size(142, 22)
        Me.itemNewFolder.Text = "新增目錄"
        '
        'itemSep3
        '
        Me.itemSep3.Name = "itemSep3"
        Me.itemSep3.Size = New System.Drawing.Size(139, 6)
        '
        'itemDelete
        '
        Me.itemDelete.Name = "itemDelete"
        Me.itemDelete.Size = New System.Drawing.Size(142, 22)
        Me.itemDelete.Text = "刪除物件"
        '
        'itemEdit
        '
        Me.itemEdit.Name = "itemEdit"
        Me.itemEdit.Size = New System.Drawing.Size(142, 22)
        Me.itemEdit.Text = "編輯說明"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "16file.gif")
        Me.ImageList1.Images.SetKeyName(1, "16fold.gif")
        Me.ImageList1.Images.SetKeyName(2, "16doc.gif")
        Me.ImageList1.Images.SetKeyName(3, "gif_16.gif")
        Me.ImageList1.Images.SetKeyName(4, "16linked.gif")
        Me.ImageList1.Images.SetKeyName(5, "16datasource.gif")
        Me.ImageList1.Images.SetKeyName(6, "16model.gif")
        Me.ImageList1.Images.SetKeyName(7, "16dataset.gif")
        Me.ImageList1.Images.SetKeyName(8, "16component.gif")
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Remote
        Me.ReportViewer1.ServerReport.ReportServerUrl = New System.Uri("", System.UriKind.Relative)
        Me.ReportViewer1.Size = New System.Drawing.Size(488, 435)
        Me.ReportViewer1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "報表 Web 服務"
        '
        'toolbarImageList
        '
        Me.toolbarImageList.ImageStream = CType(resources.GetObject("toolbarImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.toolbarImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.toolbarImageList.Images.SetKeyName(0, "")
        Me.toolbarImageList.Images.SetKeyName(1, "")
        Me.toolbarImageList.Images.SetKeyName(2, "")
        Me.toolbarImageList.Images.SetKeyName(3, "")
        Me.toolbarImageList.Images.SetKeyName(4, "")
        Me.toolbarImageList.Images.SetKeyName(5, "")
        Me.toolbarImageList.Images.SetKeyName(6, "Report.ico")
        Me.toolbarImageList.Images.SetKeyName(7, "DataSource.ico")
        Me.toolbarImageList.Images.SetKeyName(8, "FOLDER.ICO")
        Me.toolbarImageList.Images.SetKeyName(9, "ReportProjectWizard.ico")
        '
        'toolBar1
        '
        Me.toolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.toolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.editButton, Me.deleteButton, Me.separatorButton, Me.refreshButton, Me.separateButton2, Me.btnNewReport, Me.btnNewFolder, Me.btnNewDatasource, Me.SeparatorButton3, Me.btnViewReport})
        Me.toolBar1.ButtonSize = New System.Drawing.Size(23, 23)
        Me.toolBar1.DropDownArrows = True
        Me.toolBar1.ImageList = Me.toolbarImageList
        Me.toolBar1.Location = New System.Drawing.Point(0, 24)
        Me.toolBar1.Name = "toolBar1"
        Me.toolBar1.ShowToolTips = True
        Me.toolBar1.Size = New System.Drawing.Size(737, 28)
        Me.toolBar1.TabIndex = 15
        '
        'editButton
        '
        Me.editButton.Enabled = False
        Me.editButton.ImageIndex = 4
        Me.editButton.Name = "editButton"
        Me.editButton.ToolTipText = "編輯物件屬性"
        '
        'deleteButton
        '
        Me.deleteButton.Enabled = False
        Me.deleteButton.ImageIndex = 2
        Me.deleteButton.Name = "deleteButton"
        Me.deleteButton.ToolTipText = "刪除所選擇的物件"
        '
        'separatorButton
        '
        Me.separatorButton.Name = "separatorButton"
        Me.separatorButton.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'refreshButton
        '
        Me.refreshButton.Enabled = False
        Me.refreshButton.ImageIndex = 3
        Me.refreshButton.Name = "refreshButton"
        Me.refreshButton.ToolTipText = "更新樹狀結構"
        '
        'separateButton2
        '
        Me.separateButton2.Name = "separateButton2"
        Me.separateButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnNewReport
        '
        Me.btnNewReport.Enabled = False
        Me.btnNewReport.ImageIndex = 9
        Me.btnNewReport.Name = "btnNewReport"
        Me.btnNewReport.ToolTipText = "上傳報表"
        '
        'btnNewFolder
        '
        Me.btnNewFolder.Enabled = False
        Me.btnNewFolder.ImageIndex = 8
        Me.btnNewFolder.Name = "btnNewFolder"
        Me.btnNewFolder.ToolTipText = "新增目錄"
        '
        'btnNewDatasource
        '
        Me.btnNewDatasource.Enabled = False
        Me.btnNewDatasource.ImageIndex = 7
        Me.btnNewDatasource.Name = "btnNewDatasource"
        Me.btnNewDatasource.ToolTipText = "新增資料來源"
        '
        'SeparatorButton3
        '
        Me.SeparatorButton3.Name = "SeparatorButton3"
        Me.SeparatorButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnViewReport
        '
        Me.btnViewReport.Enabled = False
        Me.btnViewReport.ImageIndex = 6
        Me.btnViewReport.Name = "btnViewReport"
        Me.btnViewReport.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.btnViewReport.ToolTipText = "立即檢視所選擇的報表"
        '
        'ofd
        '
        Me.ofd.Filter = "報表定義檔|*.rdl|所有檔案|*.*"
        Me.ofd.Multiselect = True
        '
        'chkAuth
        '
        Me.chkAuth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAuth.AutoSize = True
        Me.chkAuth.Checked = True
        Me.chkAuth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAuth.Location = New System.Drawing.Point(565, 60)
        Me.chkAuth.Name = "chkAuth"
        Me.chkAuth.Size = New System.Drawing.Size(84, 16)
        Me.chkAuth.TabIndex = 16
        Me.chkAuth.Text = "整合式驗證"
        Me.chkAuth.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 542)
        Me.Controls.Add(Me.chkAuth)
        Me.Controls.Add(Me.toolBar1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ss)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ss.ResumeLayout(False)
        Me.ss.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.cms.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ss As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 檔案ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 離開ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblMsg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents cms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itemDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 檢視VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mitemShowReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbarImageList As System.Windows.Forms.ImageList
    Friend WithEvents toolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents editButton As System.Windows.Forms.ToolBarButton
    Friend WithEvents deleteButton As System.Windows.Forms.ToolBarButton
    Friend WithEvents separatorButton As System.Windows.Forms.ToolBarButton
    Friend WithEvents refreshButton As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itemImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents prgBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents itemNewFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkAuth As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAuth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemDataSource As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemSep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents separateButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNewReport As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNewFolder As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNewDatasource As System.Windows.Forms.ToolBarButton
    Friend WithEvents SeparatorButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnViewReport As System.Windows.Forms.ToolBarButton
    Friend WithEvents 說明HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 關於範例程式ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
