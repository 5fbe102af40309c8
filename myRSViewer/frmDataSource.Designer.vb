<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataSource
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
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDescrib = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCnn = New System.Windows.Forms.TextBox
        Me.cmbExtension = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rb4 = New System.Windows.Forms.RadioButton
        Me.rb3 = New System.Windows.Forms.RadioButton
        Me.chkSetUser = New System.Windows.Forms.CheckBox
        Me.chkWindows2 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPwd = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtID = New System.Windows.Forms.TextBox
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.chkWindows = New System.Windows.Forms.CheckBox
        Me.txtPrompt = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(64, 13)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(218, 22)
        Me.txtName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "名稱"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "描述"
        '
        'txtDescrib
        '
        Me.txtDescrib.Location = New System.Drawing.Point(64, 41)
        Me.txtDescrib.Multiline = True
        Me.txtDescrib.Name = "txtDescrib"
        Me.txtDescrib.Size = New System.Drawing.Size(218, 52)
        Me.txtDescrib.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "連接字串"
        '
        'txtCnn
        '
        Me.txtCnn.Location = New System.Drawing.Point(64, 125)
        Me.txtCnn.Multiline = True
        Me.txtCnn.Name = "txtCnn"
        Me.txtCnn.Size = New System.Drawing.Size(218, 56)
        Me.txtCnn.TabIndex = 4
        Me.txtCnn.Text = "DataSource=.;Initial Catalog=Northwind;"
        '
        'cmbExtension
        '
        Me.cmbExtension.FormattingEnabled = True
        Me.cmbExtension.Items.AddRange(New Object() {"SQL", "OLEDB", "OLEDB-MD", "ORACLE", "ODBC", "XML", "SSIS"})
        Me.cmbExtension.Location = New System.Drawing.Point(64, 99)
        Me.cmbExtension.Name = "cmbExtension"
        Me.cmbExtension.Size = New System.Drawing.Size(121, 20)
        Me.cmbExtension.TabIndex = 6
        Me.cmbExtension.Text = "SQL"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "連接類型"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rb4)
        Me.GroupBox1.Controls.Add(Me.rb3)
        Me.GroupBox1.Controls.Add(Me.chkSetUser)
        Me.GroupBox1.Controls.Add(Me.chkWindows2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtPwd)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtID)
        Me.GroupBox1.Controls.Add(Me.rb2)
        Me.GroupBox1.Controls.Add(Me.chkWindows)
        Me.GroupBox1.Controls.Add(Me.txtPrompt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.rb1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 189)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(355, 291)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "存取資料身分"
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(14, 267)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(83, 16)
        Me.rb4.TabIndex = 12
        Me.rb4.Text = "不需要認證"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(14, 244)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(130, 16)
        Me.rb3.TabIndex = 11
        Me.rb3.Text = "Windows 整合式認證"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'chkSetUser
        '
        Me.chkSetUser.AutoSize = True
        Me.chkSetUser.Enabled = False
        Me.chkSetUser.Location = New System.Drawing.Point(32, 221)
        Me.chkSetUser.Name = "chkSetUser"
        Me.chkSetUser.Size = New System.Drawing.Size(240, 16)
        Me.chkSetUser.TabIndex = 10
        Me.chkSetUser.Text = "連接到資料來源後，模擬以驗證的使用者"
        Me.chkSetUser.UseVisualStyleBackColor = True
        '
        'chkWindows2
        '
        Me.chkWindows2.AutoSize = True
        Me.chkWindows2.Enabled = False
        Me.chkWindows2.Location = New System.Drawing.Point(32, 199)
        Me.chkWindows2.Name = "chkWindows2"
        Me.chkWindows2.Size = New System.Drawing.Size(302, 16)
        Me.chkWindows2.TabIndex = 9
        Me.chkWindows2.Text = "將輸入的帳號／密碼換成 Windows 帳戶登入資料目的"
        Me.chkWindows2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 175)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "密碼"
        '
        'txtPwd
        '
        Me.txtPwd.Enabled = False
        Me.txtPwd.Location = New System.Drawing.Point(67, 171)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.Size = New System.Drawing.Size(100, 22)
        Me.txtPwd.TabIndex = 7
        Me.txtPwd.UseSystemPasswordChar = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "帳號"
        '
        'txtID
        '
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(67, 143)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(100, 22)
        Me.txtID.TabIndex = 5
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Checked = True
        Me.rb2.Location = New System.Drawing.Point(14, 121)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(179, 16)
        Me.rb2.TabIndex = 4
        Me.rb2.TabStop = True
        Me.rb2.Text = "將帳號密碼儲存在報表伺服器"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'chkWindows
        '
        Me.chkWindows.AutoSize = True
        Me.chkWindows.Enabled = False
        Me.chkWindows.Location = New System.Drawing.Point(32, 88)
        Me.chkWindows.Name = "chkWindows"
        Me.chkWindows.Size = New System.Drawing.Size(302, 16)
        Me.chkWindows.TabIndex = 3
        Me.chkWindows.Text = "將輸入的帳號／密碼換成 Windows 帳戶登入資料目的"
        Me.chkWindows.UseVisualStyleBackColor = True
        '
        'txtPrompt
        '
        Me.txtPrompt.Enabled = False
        Me.txtPrompt.Location = New System.Drawing.Point(32, 60)
        Me.txtPrompt.Name = "txtPrompt"
        Me.txtPrompt.Size = New System.Drawing.Size(269, 22)
        Me.txtPrompt.TabIndex = 2
        Me.txtPrompt.Text = "請輸入登入資料來源的帳號／密碼"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(245, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "顯示以下的文字，提示使用者輸入帳號／密碼"
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Location = New System.Drawing.Point(12, 21)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(191, 16)
        Me.rb1.TabIndex = 0
        Me.rb1.Text = "執行報表的使用者所提供的認證"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(288, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "確定(&S)"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(287, 41)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "放棄(&C)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmDataSource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 485)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbExtension)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCnn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDescrib)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtName)
        Me.Name = "frmDataSource"
        Me.Text = "frmDataSource"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescrib As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCnn As System.Windows.Forms.TextBox
    Friend WithEvents cmbExtension As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkWindows As System.Windows.Forms.CheckBox
    Friend WithEvents txtPrompt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents chkSetUser As System.Windows.Forms.CheckBox
    Friend WithEvents chkWindows2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

End Class
