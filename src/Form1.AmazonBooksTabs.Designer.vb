Partial Class Form1
    Inherits System.Windows.Forms.Form

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAmazonBooksTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'lblAmaPageCount
        '
        Me.lblAmaPageCount.TabIndex = 104
        Me.lblAmaPageCount.Text = "/総ページ数"
        '
        'btnAmaSelectPageGo
        '
        Me.btnAmaSelectPageGo.Image = CType(resources.GetObject("btnAmaSelectPageGo.Image"), System.Drawing.Image)
        Me.btnAmaSelectPageGo.Location = New System.Drawing.Point(535, 3)
        Me.btnAmaSelectPageGo.Name = "btnAmaSelectPageGo"
        Me.btnAmaSelectPageGo.Size = New System.Drawing.Size(55, 25)
        Me.btnAmaSelectPageGo.TabIndex = 170
        Me.btnAmaSelectPageGo.Text = "移動"
        Me.btnAmaSelectPageGo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAmaSelectPageGo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAmaSelectPageGo, "左のドロップダウン項目から選択した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検索結果のページに移動します。")
        Me.btnAmaSelectPageGo.UseVisualStyleBackColor = True
        '
        'lblAmaCurrentPage
        '
        Me.lblAmaCurrentPage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblAmaCurrentPage.AutoSize = True
        Me.lblAmaCurrentPage.Location = New System.Drawing.Point(694, 10)
        Me.lblAmaCurrentPage.Name = "lblAmaCurrentPage"
        Me.lblAmaCurrentPage.Size = New System.Drawing.Size(69, 12)
        Me.lblAmaCurrentPage.TabIndex = 25
        Me.lblAmaCurrentPage.Text = "現在のページ"
        '
        'btnAmaPrev
        '
        Me.btnAmaPrev.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAmaPrev.Image = CType(resources.GetObject("btnAmaPrev.Image"), System.Drawing.Image)
        Me.btnAmaPrev.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAmaPrev.Location = New System.Drawing.Point(633, 3)
        Me.btnAmaPrev.Name = "btnAmaPrev"
        Me.btnAmaPrev.Size = New System.Drawing.Size(55, 25)
        Me.btnAmaPrev.TabIndex = 150
        Me.btnAmaPrev.Text = "前へ"
        Me.btnAmaPrev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAmaPrev, "直前の検索結果に戻ります。")
        Me.btnAmaPrev.UseVisualStyleBackColor = True
        '
        'btnAmaNext
        '
        Me.btnAmaNext.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAmaNext.Image = CType(resources.GetObject("btnAmaNext.Image"), System.Drawing.Image)
        Me.btnAmaNext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAmaNext.Location = New System.Drawing.Point(782, 3)
        Me.btnAmaNext.Name = "btnAmaNext"
        Me.btnAmaNext.Size = New System.Drawing.Size(55, 25)
        Me.btnAmaNext.TabIndex = 140
        Me.btnAmaNext.Text = "次へ"
        Me.btnAmaNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAmaNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnAmaNext, "次の検索結果に進みます。")
        Me.btnAmaNext.UseVisualStyleBackColor = True
        '
        'gboxAmaSrch
        '
        Me.gboxAmaSrch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gboxAmaSrch.BackColor = System.Drawing.Color.White
        Me.gboxAmaSrch.Controls.Add(Me.cboxAmaItemCnt)
        Me.gboxAmaSrch.Controls.Add(Me.Label53)
        Me.gboxAmaSrch.Controls.Add(Me.cboxAmazonNgKw)
        Me.gboxAmaSrch.Controls.Add(Me.cboxAmazonKw)
        Me.gboxAmaSrch.Controls.Add(Me.Label18)
        Me.gboxAmaSrch.Controls.Add(Me.TextBox2)
        Me.gboxAmaSrch.Controls.Add(Me.Label14)
        Me.gboxAmaSrch.Controls.Add(Me.Label16)
        Me.gboxAmaSrch.Controls.Add(Me.cboxAmaSortID)
        Me.gboxAmaSrch.Controls.Add(Me.Label17)
        Me.gboxAmaSrch.Controls.Add(Me.cboxAmaCatID)
        Me.gboxAmaSrch.Controls.Add(Me.TextBox3)
        Me.gboxAmaSrch.Controls.Add(Me.Label12)
        Me.gboxAmaSrch.Controls.Add(Me.cboxAmaSort)
        Me.gboxAmaSrch.Controls.Add(Me.Label15)
        Me.gboxAmaSrch.Controls.Add(Me.Label13)
        Me.gboxAmaSrch.Controls.Add(Me.cboxAmaCond)
        Me.gboxAmaSrch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gboxAmaSrch.Location = New System.Drawing.Point(6, 402)
        Me.gboxAmaSrch.Name = "gboxAmaSrch"
        Me.gboxAmaSrch.Size = New System.Drawing.Size(194, 242)
        Me.gboxAmaSrch.TabIndex = 2000
        Me.gboxAmaSrch.TabStop = False
        Me.gboxAmaSrch.Text = "商品検索条件"
        '
        'cboxAmaItemCnt
        '
        Me.cboxAmaItemCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAmaItemCnt.FormattingEnabled = True
        Me.cboxAmaItemCnt.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.cboxAmaItemCnt.Location = New System.Drawing.Point(102, 213)
        Me.cboxAmaItemCnt.Name = "cboxAmaItemCnt"
        Me.cboxAmaItemCnt.Size = New System.Drawing.Size(86, 20)
        Me.cboxAmaItemCnt.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.cboxAmaItemCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(4, 218)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(95, 12)
        Me.Label53.TabIndex = 145
        Me.Label53.Text = "取得件数/ページ :"
        '
        'cboxAmazonNgKw
        '
        Me.cboxAmazonNgKw.FormattingEnabled = True
        Me.cboxAmazonNgKw.Location = New System.Drawing.Point(6, 74)
        Me.cboxAmazonNgKw.Name = "cboxAmazonNgKw"
        Me.cboxAmazonNgKw.Size = New System.Drawing.Size(182, 20)
        Me.cboxAmazonNgKw.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.cboxAmazonNgKw, "検索対象から除外したいキーワードを指定します。")
        '
        'cboxAmazonKw
        '
        Me.cboxAmazonKw.FormattingEnabled = True
        Me.cboxAmazonKw.Location = New System.Drawing.Point(6, 36)
        Me.cboxAmazonKw.Name = "cboxAmazonKw"
        Me.cboxAmazonKw.Size = New System.Drawing.Size(182, 20)
        Me.cboxAmazonKw.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cboxAmazonKw, "検索したい商品のキーワードを指定します。")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(4, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 12)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = "除外キーワード"
        Me.ToolTip1.SetToolTip(Me.Label18, "Amazonの検索する商品カテゴリーを選択します。")
        '
        'TextBox2
        '
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox2.Location = New System.Drawing.Point(92, 188)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(62, 19)
        Me.TextBox2.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.TextBox2, "検索対象とする商品の最高価格を指定できます。")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 12)
        Me.Label14.TabIndex = 134
        Me.Label14.Text = "検索キーワード"
        Me.ToolTip1.SetToolTip(Me.Label14, "Amazonの検索する商品カテゴリーを選択します。")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(73, 191)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 139
        Me.Label16.Text = "～"
        '
        'cboxAmaSortID
        '
        Me.cboxAmaSortID.FormattingEnabled = True
        Me.cboxAmaSortID.Location = New System.Drawing.Point(128, 13)
        Me.cboxAmaSortID.Name = "cboxAmaSortID"
        Me.cboxAmaSortID.Size = New System.Drawing.Size(33, 20)
        Me.cboxAmaSortID.TabIndex = 132
        Me.cboxAmaSortID.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(158, 193)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 140
        Me.Label17.Text = "円"
        '
        'cboxAmaCatID
        '
        Me.cboxAmaCatID.FormattingEnabled = True
        Me.cboxAmaCatID.Location = New System.Drawing.Point(89, 13)
        Me.cboxAmaCatID.Name = "cboxAmaCatID"
        Me.cboxAmaCatID.Size = New System.Drawing.Size(33, 20)
        Me.cboxAmaCatID.TabIndex = 131
        Me.cboxAmaCatID.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox3.Location = New System.Drawing.Point(6, 188)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(62, 19)
        Me.TextBox3.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.TextBox3, "検索対象とする商品の最低価格を指定できます。")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "表示順序"
        '
        'cboxAmaSort
        '
        Me.cboxAmaSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAmaSort.FormattingEnabled = True
        Me.cboxAmaSort.Location = New System.Drawing.Point(6, 112)
        Me.cboxAmaSort.Name = "cboxAmaSort"
        Me.cboxAmaSort.Size = New System.Drawing.Size(182, 20)
        Me.cboxAmaSort.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cboxAmaSort, "Amazonから検索する際のアイテムの並び順を指定できます。")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(4, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 136
        Me.Label15.Text = "価格帯"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(4, 135)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 12)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "商品の状態"
        '
        'cboxAmaCond
        '
        Me.cboxAmaCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAmaCond.FormattingEnabled = True
        Me.cboxAmaCond.Items.AddRange(New Object() {"全ての商品", "新品", "中古", "収集品", "修理品"})
        Me.cboxAmaCond.Location = New System.Drawing.Point(6, 150)
        Me.cboxAmaCond.Name = "cboxAmaCond"
        Me.cboxAmaCond.Size = New System.Drawing.Size(182, 20)
        Me.cboxAmaCond.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboxAmaCond, "検索する商品の状態を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「新品」「中古」「全て」から" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "選択できます。")
        '
        'btnAmazonSrch
        '
        Me.btnAmazonSrch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAmazonSrch.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAmazonSrch.Image = CType(resources.GetObject("btnAmazonSrch.Image"), System.Drawing.Image)
        Me.btnAmazonSrch.Location = New System.Drawing.Point(6, 650)
        Me.btnAmazonSrch.Name = "btnAmazonSrch"
        Me.btnAmazonSrch.Size = New System.Drawing.Size(194, 25)
        Me.btnAmazonSrch.TabIndex = 90
        Me.btnAmazonSrch.Text = "この条件で商品を検索"
        Me.btnAmazonSrch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAmazonSrch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAmazonSrch, "指定した条件に従って楽天市場内の商品を検索します。")
        Me.btnAmazonSrch.UseVisualStyleBackColor = True
        '
        'tabRakubooks
        '
        Me.tabRakubooks.Controls.Add(Me.tabRakuBooksSrch)
        Me.tabRakubooks.Controls.Add(Me.Panel3)
        Me.tabRakubooks.Controls.Add(Me.SplitContainer6)
        Me.tabRakubooks.Controls.Add(Me.btnRBooksSrch)
        Me.tabRakubooks.ImageIndex = 5
        Me.tabRakubooks.Location = New System.Drawing.Point(4, 24)
        Me.tabRakubooks.Name = "tabRakubooks"
        Me.tabRakubooks.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRakubooks.Size = New System.Drawing.Size(1052, 681)
        Me.tabRakubooks.TabIndex = 14
        Me.tabRakubooks.Text = "本・BD/DVD/CD・ソフト"
        Me.ToolTip1.SetToolTip(Me.tabRakubooks, "楽天ブックス系カテゴリから商品を検索できます。")
        Me.tabRakubooks.UseVisualStyleBackColor = True
        '
        'tabRakuBooksSrch
        '
        Me.tabRakuBooksSrch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage1)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage2)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage3)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage4)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage5)
        Me.tabRakuBooksSrch.ImageList = Me.imgListTabIcon
        Me.tabRakuBooksSrch.Location = New System.Drawing.Point(3, 3)
        Me.tabRakuBooksSrch.Margin = New System.Windows.Forms.Padding(0)
        Me.tabRakuBooksSrch.Name = "tabRakuBooksSrch"
        Me.tabRakuBooksSrch.SelectedIndex = 0
        Me.tabRakuBooksSrch.Size = New System.Drawing.Size(200, 640)
        Me.tabRakuBooksSrch.TabIndex = 117
        Me.ToolTip1.SetToolTip(Me.tabRakuBooksSrch, "楽天ブックス系ジャンル")
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox14)
        Me.TabPage1.Controls.Add(Me.GroupBox15)
        Me.TabPage1.ImageKey = "book.png"
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(192, 613)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.ToolTipText = "楽天ブックス内の書籍検索を行います。"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.tvRakuBooksGenreNode)
        Me.GroupBox14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox14.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(186, 319)
        Me.GroupBox14.TabIndex = 1000
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "楽天ブックスジャンル"
        '
        'tvRakuBooksGenreNode
        '
        Me.tvRakuBooksGenreNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRakuBooksGenreNode.ImageIndex = 0
        Me.tvRakuBooksGenreNode.ImageList = Me.ImageList1
        Me.tvRakuBooksGenreNode.ItemHeight = 20
        Me.tvRakuBooksGenreNode.Location = New System.Drawing.Point(3, 15)
        Me.tvRakuBooksGenreNode.Name = "tvRakuBooksGenreNode"
        Me.tvRakuBooksGenreNode.SelectedImageIndex = 1
        Me.tvRakuBooksGenreNode.ShowNodeToolTips = True
        Me.tvRakuBooksGenreNode.Size = New System.Drawing.Size(180, 301)
        Me.tvRakuBooksGenreNode.TabIndex = 10
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.Controls.Add(Me.Label20)
        Me.GroupBox15.Controls.Add(Me.cboxRBooksSort)
        Me.GroupBox15.Controls.Add(Me.cboxRBooksSize)
        Me.GroupBox15.Controls.Add(Me.Label51)
        Me.GroupBox15.Controls.Add(Me.cboxRBooksPublisher)
        Me.GroupBox15.Controls.Add(Me.Label45)
        Me.GroupBox15.Controls.Add(Me.cboxRBooksAuthor)
        Me.GroupBox15.Controls.Add(Me.cboxRBooksTitle)
        Me.GroupBox15.Controls.Add(Me.Label38)
        Me.GroupBox15.Controls.Add(Me.Label39)
        Me.GroupBox15.Controls.Add(Me.cboxRBooksStock)
        Me.GroupBox15.Controls.Add(Me.cboxRBooksCnt)
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox15.Location = New System.Drawing.Point(3, 331)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(187, 279)
        Me.GroupBox15.TabIndex = 2000
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "商品検索条件"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(4, 211)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 12)
        Me.Label20.TabIndex = 149
        Me.Label20.Text = "並び順"
        '
        'cboxRBooksSort
        '
        Me.cboxRBooksSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksSort.FormattingEnabled = True
        Me.cboxRBooksSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRBooksSort.Location = New System.Drawing.Point(6, 226)
        Me.cboxRBooksSort.Name = "cboxRBooksSort"
        Me.cboxRBooksSort.Size = New System.Drawing.Size(175, 20)
        Me.cboxRBooksSort.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.cboxRBooksSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRBooksSize
        '
        Me.cboxRBooksSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksSize.FormattingEnabled = True
        Me.cboxRBooksSize.Items.AddRange(New Object() {"全て", "単行本", "文庫", "新書", "全集・双書", "事・辞典", "図鑑", "絵本", "カセット,CDなど", "コミック", "ムックその他"})
        Me.cboxRBooksSize.Location = New System.Drawing.Point(6, 150)
        Me.cboxRBooksSize.Name = "cboxRBooksSize"
        Me.cboxRBooksSize.Size = New System.Drawing.Size(175, 20)
        Me.cboxRBooksSize.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboxRBooksSize, "検索条件に本のサイズを追加できます。")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(4, 135)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(68, 12)
        Me.Label51.TabIndex = 147
        Me.Label51.Text = "書籍のサイズ"
        '
        'cboxRBooksPublisher
        '
        Me.cboxRBooksPublisher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksPublisher.FormattingEnabled = True
        Me.cboxRBooksPublisher.Location = New System.Drawing.Point(6, 112)
        Me.cboxRBooksPublisher.Name = "cboxRBooksPublisher"
        Me.cboxRBooksPublisher.Size = New System.Drawing.Size(175, 20)
        Me.cboxRBooksPublisher.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cboxRBooksPublisher, "出版社名を指定して検索条件に追加します。")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(4, 97)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 12)
        Me.Label45.TabIndex = 145
        Me.Label45.Text = "出版社名"
        '
        'cboxRBooksAuthor
        '
        Me.cboxRBooksAuthor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksAuthor.FormattingEnabled = True
        Me.cboxRBooksAuthor.Location = New System.Drawing.Point(6, 74)
        Me.cboxRBooksAuthor.Name = "cboxRBooksAuthor"
        Me.cboxRBooksAuthor.Size = New System.Drawing.Size(175, 20)
        Me.cboxRBooksAuthor.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.cboxRBooksAuthor, "本の著者名を指定して検索条件に追加します。")
        '
        'cboxRBooksTitle
        '
        Me.cboxRBooksTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksTitle.FormattingEnabled = True
        Me.cboxRBooksTitle.Location = New System.Drawing.Point(6, 36)
        Me.cboxRBooksTitle.Name = "cboxRBooksTitle"
        Me.cboxRBooksTitle.Size = New System.Drawing.Size(175, 20)
        Me.cboxRBooksTitle.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cboxRBooksTitle, "検索したい書籍のタイトルを指定します。")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(4, 59)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 12)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "著者名"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(4, 173)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 12)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "在庫状況"
        '
        'cboxRBooksStock
        '
        Me.cboxRBooksStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksStock.FormattingEnabled = True
        Me.cboxRBooksStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRBooksStock.Location = New System.Drawing.Point(6, 188)
        Me.cboxRBooksStock.Name = "cboxRBooksStock"
        Me.cboxRBooksStock.Size = New System.Drawing.Size(175, 20)
        Me.cboxRBooksStock.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.cboxRBooksStock, "検索条件に在庫状況を追加できます。")
        '
        'cboxRBooksCnt
        '
        Me.cboxRBooksCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksCnt.FormattingEnabled = True
        Me.cboxRBooksCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRBooksCnt.Location = New System.Drawing.Point(102, 252)
        Me.cboxRBooksCnt.Name = "cboxRBooksCnt"
        Me.cboxRBooksCnt.Size = New System.Drawing.Size(79, 20)
        Me.cboxRBooksCnt.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.cboxRBooksCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(4, 255)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(95, 12)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "取得件数/ページ :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(4, 21)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(64, 12)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "書籍タイトル"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox16)
        Me.TabPage2.Controls.Add(Me.GroupBox17)
        Me.TabPage2.ImageKey = "disc.png"
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(192, 613)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.ToolTipText = "楽天ブックス内で販売されているCD検索を行います。"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.Controls.Add(Me.tvRakuCDGenreNode)
        Me.GroupBox16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox16.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(186, 319)
        Me.GroupBox16.TabIndex = 1000
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "楽天CDジャンル"
        '
        'tvRakuCDGenreNode
        '
        Me.tvRakuCDGenreNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRakuCDGenreNode.ImageIndex = 0
        Me.tvRakuCDGenreNode.ImageList = Me.ImageList1
        Me.tvRakuCDGenreNode.ItemHeight = 20
        Me.tvRakuCDGenreNode.Location = New System.Drawing.Point(3, 15)
        Me.tvRakuCDGenreNode.Name = "tvRakuCDGenreNode"
        Me.tvRakuCDGenreNode.SelectedImageIndex = 1
        Me.tvRakuCDGenreNode.ShowNodeToolTips = True
        Me.tvRakuCDGenreNode.Size = New System.Drawing.Size(180, 301)
        Me.tvRakuCDGenreNode.TabIndex = 10
        '
        'GroupBox17
        '
        Me.GroupBox17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox17.Controls.Add(Me.cboxRCDTitle)
        Me.GroupBox17.Controls.Add(Me.Label48)
        Me.GroupBox17.Controls.Add(Me.Label40)
        Me.GroupBox17.Controls.Add(Me.cboxRCDSort)
        Me.GroupBox17.Controls.Add(Me.cboxRCDJANCode)
        Me.GroupBox17.Controls.Add(Me.Label42)
        Me.GroupBox17.Controls.Add(Me.cboxRCDLabel)
        Me.GroupBox17.Controls.Add(Me.cboxRCDArtist)
        Me.GroupBox17.Controls.Add(Me.Label52)
        Me.GroupBox17.Controls.Add(Me.Label54)
        Me.GroupBox17.Controls.Add(Me.cboxRCDStock)
        Me.GroupBox17.Controls.Add(Me.cboxRCDCnt)
        Me.GroupBox17.Controls.Add(Me.Label55)
        Me.GroupBox17.Controls.Add(Me.Label56)
        Me.GroupBox17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox17.Location = New System.Drawing.Point(3, 331)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(187, 279)
        Me.GroupBox17.TabIndex = 2000
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "商品検索条件"
        '
        'cboxRCDTitle
        '
        Me.cboxRCDTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDTitle.FormattingEnabled = True
        Me.cboxRCDTitle.Location = New System.Drawing.Point(6, 36)
        Me.cboxRCDTitle.Name = "cboxRCDTitle"
        Me.cboxRCDTitle.Size = New System.Drawing.Size(175, 20)
        Me.cboxRCDTitle.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cboxRCDTitle, "検索したいCDのタイトルを指定します。")
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(4, 21)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(56, 12)
        Me.Label48.TabIndex = 151
        Me.Label48.Text = "CDタイトル"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(4, 211)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 12)
        Me.Label40.TabIndex = 149
        Me.Label40.Text = "並び順"
        '
        'cboxRCDSort
        '
        Me.cboxRCDSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRCDSort.FormattingEnabled = True
        Me.cboxRCDSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRCDSort.Location = New System.Drawing.Point(6, 226)
        Me.cboxRCDSort.Name = "cboxRCDSort"
        Me.cboxRCDSort.Size = New System.Drawing.Size(175, 20)
        Me.cboxRCDSort.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.cboxRCDSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRCDJANCode
        '
        Me.cboxRCDJANCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDJANCode.FormattingEnabled = True
        Me.cboxRCDJANCode.Location = New System.Drawing.Point(6, 150)
        Me.cboxRCDJANCode.Name = "cboxRCDJANCode"
        Me.cboxRCDJANCode.Size = New System.Drawing.Size(175, 20)
        Me.cboxRCDJANCode.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboxRCDJANCode, "JANコードを指定して検索条件に追加します。")
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(4, 135)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(55, 12)
        Me.Label42.TabIndex = 145
        Me.Label42.Text = "JANコード"
        '
        'cboxRCDLabel
        '
        Me.cboxRCDLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDLabel.FormattingEnabled = True
        Me.cboxRCDLabel.Location = New System.Drawing.Point(6, 112)
        Me.cboxRCDLabel.Name = "cboxRCDLabel"
        Me.cboxRCDLabel.Size = New System.Drawing.Size(175, 20)
        Me.cboxRCDLabel.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cboxRCDLabel, "レーベル名を指定して検索条件に追加します。")
        '
        'cboxRCDArtist
        '
        Me.cboxRCDArtist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDArtist.FormattingEnabled = True
        Me.cboxRCDArtist.Location = New System.Drawing.Point(6, 74)
        Me.cboxRCDArtist.Name = "cboxRCDArtist"
        Me.cboxRCDArtist.Size = New System.Drawing.Size(175, 20)
        Me.cboxRCDArtist.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.cboxRCDArtist, "アーティスト名や作曲者名を指定して検索条件に追加します。")
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(4, 97)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 12)
        Me.Label52.TabIndex = 13
        Me.Label52.Text = "発売元名"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(4, 173)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 12)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "在庫状況"
        '
        'cboxRCDStock
        '
        Me.cboxRCDStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRCDStock.FormattingEnabled = True
        Me.cboxRCDStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRCDStock.Location = New System.Drawing.Point(6, 188)
        Me.cboxRCDStock.Name = "cboxRCDStock"
        Me.cboxRCDStock.Size = New System.Drawing.Size(175, 20)
        Me.cboxRCDStock.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.cboxRCDStock, "検索条件に在庫状況を追加できます。")
        '
        'cboxRCDCnt
        '
        Me.cboxRCDCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRCDCnt.FormattingEnabled = True
        Me.cboxRCDCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRCDCnt.Location = New System.Drawing.Point(102, 252)
        Me.cboxRCDCnt.Name = "cboxRCDCnt"
        Me.cboxRCDCnt.Size = New System.Drawing.Size(79, 20)
        Me.cboxRCDCnt.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.cboxRCDCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(4, 255)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(95, 12)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "取得件数/ページ :"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(4, 59)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(135, 12)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "アーティスト名/作曲者名等"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox18)
        Me.TabPage3.Controls.Add(Me.GroupBox19)
        Me.TabPage3.ImageKey = "dvd.png"
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(192, 613)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.ToolTipText = "楽天ブックス内で販売されているDVD/Blu-ray検索を行います。"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox18.Controls.Add(Me.tvRakuDVDBDGenreNode)
        Me.GroupBox18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox18.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(186, 319)
        Me.GroupBox18.TabIndex = 1000
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "楽天DVD/Blu-rayジャンル"
        '
        'tvRakuDVDBDGenreNode
        '
        Me.tvRakuDVDBDGenreNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRakuDVDBDGenreNode.ImageIndex = 0
        Me.tvRakuDVDBDGenreNode.ImageList = Me.ImageList1
        Me.tvRakuDVDBDGenreNode.ItemHeight = 20
        Me.tvRakuDVDBDGenreNode.Location = New System.Drawing.Point(3, 15)
        Me.tvRakuDVDBDGenreNode.Name = "tvRakuDVDBDGenreNode"
        Me.tvRakuDVDBDGenreNode.SelectedImageIndex = 1
        Me.tvRakuDVDBDGenreNode.ShowNodeToolTips = True
        Me.tvRakuDVDBDGenreNode.Size = New System.Drawing.Size(180, 301)
        Me.tvRakuDVDBDGenreNode.TabIndex = 10
        '
        'GroupBox19
        '
        Me.GroupBox19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox19.Controls.Add(Me.cboxRDVDJANCode)
        Me.GroupBox19.Controls.Add(Me.Label62)
        Me.GroupBox19.Controls.Add(Me.Label41)
        Me.GroupBox19.Controls.Add(Me.cboxRDVDSort)
        Me.GroupBox19.Controls.Add(Me.cboxRDVDLabel)
        Me.GroupBox19.Controls.Add(Me.Label57)
        Me.GroupBox19.Controls.Add(Me.cboxRDVDArtist)
        Me.GroupBox19.Controls.Add(Me.cboxRDVDTitle)
        Me.GroupBox19.Controls.Add(Me.Label58)
        Me.GroupBox19.Controls.Add(Me.Label59)
        Me.GroupBox19.Controls.Add(Me.cboxRDVDStock)
        Me.GroupBox19.Controls.Add(Me.cboxRDVDCnt)
        Me.GroupBox19.Controls.Add(Me.Label60)
        Me.GroupBox19.Controls.Add(Me.Label61)
        Me.GroupBox19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox19.Location = New System.Drawing.Point(3, 331)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(187, 279)
        Me.GroupBox19.TabIndex = 2000
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "商品検索条件"
        '
        'cboxRDVDJANCode
        '
        Me.cboxRDVDJANCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDJANCode.FormattingEnabled = True
        Me.cboxRDVDJANCode.Location = New System.Drawing.Point(6, 150)
        Me.cboxRDVDJANCode.Name = "cboxRDVDJANCode"
        Me.cboxRDVDJANCode.Size = New System.Drawing.Size(175, 20)
        Me.cboxRDVDJANCode.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboxRDVDJANCode, "JANコードを指定して検索条件に追加します。")
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(4, 135)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(55, 12)
        Me.Label62.TabIndex = 151
        Me.Label62.Text = "JANコード"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(4, 211)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(39, 12)
        Me.Label41.TabIndex = 149
        Me.Label41.Text = "並び順"
        '
        'cboxRDVDSort
        '
        Me.cboxRDVDSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRDVDSort.FormattingEnabled = True
        Me.cboxRDVDSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRDVDSort.Location = New System.Drawing.Point(6, 226)
        Me.cboxRDVDSort.Name = "cboxRDVDSort"
        Me.cboxRDVDSort.Size = New System.Drawing.Size(175, 20)
        Me.cboxRDVDSort.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.cboxRDVDSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRDVDLabel
        '
        Me.cboxRDVDLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDLabel.FormattingEnabled = True
        Me.cboxRDVDLabel.Location = New System.Drawing.Point(6, 112)
        Me.cboxRDVDLabel.Name = "cboxRDVDLabel"
        Me.cboxRDVDLabel.Size = New System.Drawing.Size(175, 20)
        Me.cboxRDVDLabel.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cboxRDVDLabel, "発売元の業者名を指定して検索条件に追加します。")
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(4, 97)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(53, 12)
        Me.Label57.TabIndex = 145
        Me.Label57.Text = "発売元名"
        '
        'cboxRDVDArtist
        '
        Me.cboxRDVDArtist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDArtist.FormattingEnabled = True
        Me.cboxRDVDArtist.Location = New System.Drawing.Point(6, 74)
        Me.cboxRDVDArtist.Name = "cboxRDVDArtist"
        Me.cboxRDVDArtist.Size = New System.Drawing.Size(175, 20)
        Me.cboxRDVDArtist.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.cboxRDVDArtist, "出演者名や監督名を指定して検索条件に追加します。")
        '
        'cboxRDVDTitle
        '
        Me.cboxRDVDTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDTitle.FormattingEnabled = True
        Me.cboxRDVDTitle.Location = New System.Drawing.Point(6, 36)
        Me.cboxRDVDTitle.Name = "cboxRDVDTitle"
        Me.cboxRDVDTitle.Size = New System.Drawing.Size(175, 20)
        Me.cboxRDVDTitle.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cboxRDVDTitle, "検索したいDVDまたはBlu-rayディスクのタイトルを指定します。")
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(4, 59)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(107, 12)
        Me.Label58.TabIndex = 13
        Me.Label58.Text = "出演者名/監督名等"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(4, 173)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 12)
        Me.Label59.TabIndex = 5
        Me.Label59.Text = "在庫状況"
        '
        'cboxRDVDStock
        '
        Me.cboxRDVDStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRDVDStock.FormattingEnabled = True
        Me.cboxRDVDStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRDVDStock.Location = New System.Drawing.Point(6, 188)
        Me.cboxRDVDStock.Name = "cboxRDVDStock"
        Me.cboxRDVDStock.Size = New System.Drawing.Size(175, 20)
        Me.cboxRDVDStock.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.cboxRDVDStock, "検索条件に在庫状況を追加できます。")
        '
        'cboxRDVDCnt
        '
        Me.cboxRDVDCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRDVDCnt.FormattingEnabled = True
        Me.cboxRDVDCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRDVDCnt.Location = New System.Drawing.Point(102, 252)
        Me.cboxRDVDCnt.Name = "cboxRDVDCnt"
        Me.cboxRDVDCnt.Size = New System.Drawing.Size(79, 20)
        Me.cboxRDVDCnt.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.cboxRDVDCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(4, 255)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(95, 12)
        Me.Label60.TabIndex = 14
        Me.Label60.Text = "取得件数/ページ :"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(4, 21)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(109, 12)
        Me.Label61.TabIndex = 3
        Me.Label61.Text = "DVD/Blu-rayタイトル"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox20)
        Me.TabPage4.Controls.Add(Me.GroupBox21)
        Me.TabPage4.ImageKey = "controller.png"
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(192, 613)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.ToolTipText = "楽天ブックス内で販売されているゲーム検索を行います。"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox20.Controls.Add(Me.tvRakuGameGenreNode)
        Me.GroupBox20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox20.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(186, 319)
        Me.GroupBox20.TabIndex = 1000
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "楽天ゲームジャンル"
        '
        'tvRakuGameGenreNode
        '
        Me.tvRakuGameGenreNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRakuGameGenreNode.ImageIndex = 0
        Me.tvRakuGameGenreNode.ImageList = Me.ImageList1
        Me.tvRakuGameGenreNode.ItemHeight = 20
        Me.tvRakuGameGenreNode.Location = New System.Drawing.Point(3, 15)
        Me.tvRakuGameGenreNode.Name = "tvRakuGameGenreNode"
        Me.tvRakuGameGenreNode.SelectedImageIndex = 1
        Me.tvRakuGameGenreNode.ShowNodeToolTips = True
    End Sub

End Class
