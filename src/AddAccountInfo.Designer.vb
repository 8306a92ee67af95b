<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddAccountInfo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddAccountInfo))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.dgvRakuAccountList = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnRakuUserAdd = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.tboxRakuPass = New System.Windows.Forms.TextBox
        Me.tboxRakuID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.dgvAmazonAccountList = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnAmazonUserAdd = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.tboxAmazonPass = New System.Windows.Forms.TextBox
        Me.tboxAmazonID = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.imgListTabIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvRakuAccountList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvAmazonAccountList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ImageList = Me.imgListTabIcon
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(580, 319)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.dgvRakuAccountList)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.ImageKey = "rakuten.png"
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(572, 292)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "楽天会員情報"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "保存済み楽天会員情報"
        '
        'dgvRakuAccountList
        '
        Me.dgvRakuAccountList.AllowUserToAddRows = False
        Me.dgvRakuAccountList.AllowUserToDeleteRows = False
        Me.dgvRakuAccountList.AllowUserToResizeRows = False
        Me.dgvRakuAccountList.BackgroundColor = System.Drawing.Color.White
        Me.dgvRakuAccountList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRakuAccountList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column4, Me.Column3})
        Me.dgvRakuAccountList.Location = New System.Drawing.Point(6, 90)
        Me.dgvRakuAccountList.Name = "dgvRakuAccountList"
        Me.dgvRakuAccountList.RowHeadersVisible = False
        Me.dgvRakuAccountList.RowTemplate.Height = 21
        Me.dgvRakuAccountList.Size = New System.Drawing.Size(560, 196)
        Me.dgvRakuAccountList.TabIndex = 40
        '
        'Column1
        '
        Me.Column1.HeaderText = "ログインID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 220
        '
        'Column2
        '
        Me.Column2.HeaderText = "パスワード"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 220
        '
        'Column4
        '
        Me.Column4.HeaderText = "編集"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 58
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column3.HeaderText = "削除"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnRakuUserAdd)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.tboxRakuPass)
        Me.GroupBox1.Controls.Add(Me.tboxRakuID)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 61)
        Me.GroupBox1.TabIndex = 1000
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "アカウント情報追加"
        '
        'btnRakuUserAdd
        '
        Me.btnRakuUserAdd.Image = CType(resources.GetObject("btnRakuUserAdd.Image"), System.Drawing.Image)
        Me.btnRakuUserAdd.Location = New System.Drawing.Point(468, 19)
        Me.btnRakuUserAdd.Name = "btnRakuUserAdd"
        Me.btnRakuUserAdd.Size = New System.Drawing.Size(75, 25)
        Me.btnRakuUserAdd.TabIndex = 30
        Me.btnRakuUserAdd.Text = "追加"
        Me.btnRakuUserAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRakuUserAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRakuUserAdd.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(237, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "パスワード"
        '
        'tboxRakuPass
        '
        Me.tboxRakuPass.Location = New System.Drawing.Point(295, 22)
        Me.tboxRakuPass.Name = "tboxRakuPass"
        Me.tboxRakuPass.Size = New System.Drawing.Size(167, 19)
        Me.tboxRakuPass.TabIndex = 20
        '
        'tboxRakuID
        '
        Me.tboxRakuID.Location = New System.Drawing.Point(64, 22)
        Me.tboxRakuID.Name = "tboxRakuID"
        Me.tboxRakuID.Size = New System.Drawing.Size(167, 19)
        Me.tboxRakuID.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ログインID"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.dgvAmazonAccountList)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.ImageKey = "amazon.png"
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(572, 292)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Amazon会員情報"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "保存済みAmazon会員情報"
        '
        'dgvAmazonAccountList
        '
        Me.dgvAmazonAccountList.AllowUserToAddRows = False
        Me.dgvAmazonAccountList.AllowUserToDeleteRows = False
        Me.dgvAmazonAccountList.AllowUserToResizeRows = False
        Me.dgvAmazonAccountList.BackgroundColor = System.Drawing.Color.White
        Me.dgvAmazonAccountList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAmazonAccountList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewButtonColumn1, Me.DataGridViewButtonColumn2})
        Me.dgvAmazonAccountList.Location = New System.Drawing.Point(6, 90)
        Me.dgvAmazonAccountList.Name = "dgvAmazonAccountList"
        Me.dgvAmazonAccountList.RowHeadersVisible = False
        Me.dgvAmazonAccountList.RowTemplate.Height = 21
        Me.dgvAmazonAccountList.Size = New System.Drawing.Size(560, 196)
        Me.dgvAmazonAccountList.TabIndex = 40
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "ログインID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 220
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "パスワード"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 220
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "編集"
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Width = 58
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewButtonColumn2.HeaderText = "削除"
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnAmazonUserAdd)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.tboxAmazonPass)
        Me.GroupBox2.Controls.Add(Me.tboxAmazonID)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 61)
        Me.GroupBox2.TabIndex = 1000
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "アカウント情報追加"
        '
        'btnAmazonUserAdd
        '
        Me.btnAmazonUserAdd.Image = CType(resources.GetObject("btnAmazonUserAdd.Image"), System.Drawing.Image)
        Me.btnAmazonUserAdd.Location = New System.Drawing.Point(468, 19)
        Me.btnAmazonUserAdd.Name = "btnAmazonUserAdd"
        Me.btnAmazonUserAdd.Size = New System.Drawing.Size(75, 25)
        Me.btnAmazonUserAdd.TabIndex = 30
        Me.btnAmazonUserAdd.Text = "追加"
        Me.btnAmazonUserAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAmazonUserAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAmazonUserAdd.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(237, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 12)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "パスワード"
        '
        'tboxAmazonPass
        '
        Me.tboxAmazonPass.Location = New System.Drawing.Point(295, 22)
        Me.tboxAmazonPass.Name = "tboxAmazonPass"
        Me.tboxAmazonPass.Size = New System.Drawing.Size(167, 19)
        Me.tboxAmazonPass.TabIndex = 20
        '
        'tboxAmazonID
        '
        Me.tboxAmazonID.Location = New System.Drawing.Point(64, 22)
        Me.tboxAmazonID.Name = "tboxAmazonID"
        Me.tboxAmazonID.Size = New System.Drawing.Size(167, 19)
        Me.tboxAmazonID.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "ログインID"
        '
        'imgListTabIcon
        '
        Me.imgListTabIcon.ImageStream = CType(resources.GetObject("imgListTabIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListTabIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListTabIcon.Images.SetKeyName(0, "amazon.png")
        Me.imgListTabIcon.Images.SetKeyName(1, "rakuten.png")
        Me.imgListTabIcon.Images.SetKeyName(2, "crown.png")
        Me.imgListTabIcon.Images.SetKeyName(3, "rakuranking.png")
        Me.imgListTabIcon.Images.SetKeyName(4, "rakutravel.png")
        Me.imgListTabIcon.Images.SetKeyName(5, "rbooks.png")
        Me.imgListTabIcon.Images.SetKeyName(6, "world.png")
        Me.imgListTabIcon.Images.SetKeyName(7, "books.png")
        Me.imgListTabIcon.Images.SetKeyName(8, "rakuamaCtm.png")
        Me.imgListTabIcon.Images.SetKeyName(9, "bookmark_book.png")
        Me.imgListTabIcon.Images.SetKeyName(10, "book.png")
        Me.imgListTabIcon.Images.SetKeyName(11, "disc.png")
        Me.imgListTabIcon.Images.SetKeyName(12, "film.png")
        Me.imgListTabIcon.Images.SetKeyName(13, "music.png")
        Me.imgListTabIcon.Images.SetKeyName(14, "controller.png")
        Me.imgListTabIcon.Images.SetKeyName(15, "dvd.png")
        Me.imgListTabIcon.Images.SetKeyName(16, "application_form.png")
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(517, 337)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 1000
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'AddAccountInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(604, 373)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AddAccountInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "アカウント情報の登録"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dgvRakuAccountList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgvAmazonAccountList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents imgListTabIcon As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tboxRakuPass As System.Windows.Forms.TextBox
    Friend WithEvents tboxRakuID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgvRakuAccountList As System.Windows.Forms.DataGridView
    Friend WithEvents btnRakuUserAdd As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgvAmazonAccountList As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewButtonColumn2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAmazonUserAdd As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tboxAmazonPass As System.Windows.Forms.TextBox
    Friend WithEvents tboxAmazonID As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
