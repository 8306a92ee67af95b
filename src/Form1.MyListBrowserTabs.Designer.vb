Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コードエディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMyListBrowserTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'DataGridViewTextBoxColumn68
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.DarkMagenta
        DataGridViewCellStyle16.Format = "C0"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn68.HeaderText = "中古"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn68.Width = 58
        '
        'DataGridViewTextBoxColumn69
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn69.HeaderText = "在庫"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Width = 65
        '
        'DataGridViewTextBoxColumn70
        '
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn70.HeaderText = "在庫"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Visible = False
        Me.DataGridViewTextBoxColumn70.Width = 90
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "著作者"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Visible = False
        '
        'Column18
        '
        Me.Column18.HeaderText = "本のサイズ"
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.Visible = False
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.HeaderText = "ページ数"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Visible = False
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.HeaderText = "再生時間"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Visible = False
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.HeaderText = "ASIN"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Visible = False
        '
        'DataGridViewLinkColumn8
        '
        Me.DataGridViewLinkColumn8.HeaderText = "URL"
        Me.DataGridViewLinkColumn8.Name = "DataGridViewLinkColumn8"
        Me.DataGridViewLinkColumn8.ReadOnly = True
        Me.DataGridViewLinkColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn8.Visible = False
        Me.DataGridViewLinkColumn8.Width = 200
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "No"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.Visible = False
        Me.DataGridViewTextBoxColumn75.Width = 30
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.HeaderText = "発売日"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.Width = 75
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn77.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn77.HeaderText = "発売元"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        '
        'DataGridViewTextBoxColumn118
        '
        Me.DataGridViewTextBoxColumn118.HeaderText = "画像(小)"
        Me.DataGridViewTextBoxColumn118.Name = "DataGridViewTextBoxColumn118"
        Me.DataGridViewTextBoxColumn118.Visible = False
        '
        'DataGridViewTextBoxColumn119
        '
        Me.DataGridViewTextBoxColumn119.HeaderText = "画像(中)"
        Me.DataGridViewTextBoxColumn119.Name = "DataGridViewTextBoxColumn119"
        Me.DataGridViewTextBoxColumn119.Visible = False
        '
        'DataGridViewTextBoxColumn120
        '
        Me.DataGridViewTextBoxColumn120.HeaderText = "画像(大)"
        Me.DataGridViewTextBoxColumn120.Name = "DataGridViewTextBoxColumn120"
        Me.DataGridViewTextBoxColumn120.Visible = False
        '
        'DataGridViewTextBoxColumn121
        '
        Me.DataGridViewTextBoxColumn121.HeaderText = "セールスランク"
        Me.DataGridViewTextBoxColumn121.Name = "DataGridViewTextBoxColumn121"
        Me.DataGridViewTextBoxColumn121.ReadOnly = True
        Me.DataGridViewTextBoxColumn121.Visible = False
        '
        'DataGridViewTextBoxColumn122
        '
        Me.DataGridViewTextBoxColumn122.HeaderText = "全レビューデータ"
        Me.DataGridViewTextBoxColumn122.Name = "DataGridViewTextBoxColumn122"
        Me.DataGridViewTextBoxColumn122.ReadOnly = True
        Me.DataGridViewTextBoxColumn122.Visible = False
        '
        'Column20
        '
        Me.Column20.HeaderText = "Amazon価格"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        Me.Column20.Visible = False
        '
        'tabPageRBooksMyList
        '
        Me.tabPageRBooksMyList.Controls.Add(Me.dgvMyListRBooks)
        Me.tabPageRBooksMyList.ImageIndex = 5
        Me.tabPageRBooksMyList.Location = New System.Drawing.Point(4, 23)
        Me.tabPageRBooksMyList.Name = "tabPageRBooksMyList"
        Me.tabPageRBooksMyList.Size = New System.Drawing.Size(692, 648)
        Me.tabPageRBooksMyList.TabIndex = 4
        Me.tabPageRBooksMyList.Text = "本・BD/DVD/CD・ソフト"
        Me.tabPageRBooksMyList.UseVisualStyleBackColor = True
        '
        'dgvMyListRBooks
        '
        Me.dgvMyListRBooks.AllowUserToAddRows = False
        Me.dgvMyListRBooks.AllowUserToDeleteRows = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvMyListRBooks.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle37
        Me.dgvMyListRBooks.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMyListRBooks.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.dgvMyListRBooks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMyListRBooks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn8, Me.DataGridViewImageColumn9, Me.DataGridViewLinkColumn15, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn128, Me.DataGridViewTextBoxColumn129, Me.DataGridViewTextBoxColumn130, Me.DataGridViewTextBoxColumn131, Me.DataGridViewTextBoxColumn132, Me.DataGridViewTextBoxColumn133, Me.DataGridViewTextBoxColumn134, Me.DataGridViewTextBoxColumn135, Me.DataGridViewTextBoxColumn136, Me.DataGridViewTextBoxColumn137, Me.DataGridViewLinkColumn16, Me.DataGridViewTextBoxColumn138, Me.DataGridViewTextBoxColumn139, Me.DataGridViewTextBoxColumn140})
        Me.dgvMyListRBooks.ContextMenuStrip = Me.ctmItemList
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMyListRBooks.DefaultCellStyle = DataGridViewCellStyle46
        Me.dgvMyListRBooks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMyListRBooks.Location = New System.Drawing.Point(0, 0)
        Me.dgvMyListRBooks.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvMyListRBooks.Name = "dgvMyListRBooks"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle64.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle64.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMyListRBooks.RowHeadersDefaultCellStyle = DataGridViewCellStyle64
        Me.dgvMyListRBooks.RowHeadersVisible = False
        Me.dgvMyListRBooks.RowTemplate.Height = 78
        Me.dgvMyListRBooks.Size = New System.Drawing.Size(692, 648)
        Me.dgvMyListRBooks.TabIndex = 10
        '
        'DataGridViewCheckBoxColumn8
        '
        Me.DataGridViewCheckBoxColumn8.Frozen = True
        Me.DataGridViewCheckBoxColumn8.HeaderText = ""
        Me.DataGridViewCheckBoxColumn8.Name = "DataGridViewCheckBoxColumn8"
        Me.DataGridViewCheckBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn8.Width = 20
        '
        'DataGridViewImageColumn9
        '
        Me.DataGridViewImageColumn9.Frozen = True
        Me.DataGridViewImageColumn9.HeaderText = "商品画像"
        Me.DataGridViewImageColumn9.Name = "DataGridViewImageColumn9"
        Me.DataGridViewImageColumn9.ReadOnly = True
        Me.DataGridViewImageColumn9.Width = 70
        '
        'DataGridViewLinkColumn15
        '
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn15.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewLinkColumn15.Frozen = True
        Me.DataGridViewLinkColumn15.HeaderText = "タイトル"
        Me.DataGridViewLinkColumn15.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DataGridViewLinkColumn15.Name = "DataGridViewLinkColumn15"
        Me.DataGridViewLinkColumn15.ReadOnly = True
        Me.DataGridViewLinkColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn15.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "タイトル(カナ)"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "書籍サブタイトル"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "シリーズ名"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "多巻物収録内容"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewTextBoxColumn21.HeaderText = "名前"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 90
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "著者名カナ"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn23.HeaderText = "発売元"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 90
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "コード"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn128
        '
        Me.DataGridViewTextBoxColumn128.HeaderText = "書籍のサイズ"
        Me.DataGridViewTextBoxColumn128.Name = "DataGridViewTextBoxColumn128"
        Me.DataGridViewTextBoxColumn128.ReadOnly = True
        Me.DataGridViewTextBoxColumn128.Visible = False
        '
        'DataGridViewTextBoxColumn129
        '
        Me.DataGridViewTextBoxColumn129.HeaderText = "商品説明"
        Me.DataGridViewTextBoxColumn129.Name = "DataGridViewTextBoxColumn129"
        Me.DataGridViewTextBoxColumn129.ReadOnly = True
        Me.DataGridViewTextBoxColumn129.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn129.Visible = False
        Me.DataGridViewTextBoxColumn129.Width = 450
        '
        'DataGridViewTextBoxColumn130
        '
        Me.DataGridViewTextBoxColumn130.HeaderText = "レビュー数"
        Me.DataGridViewTextBoxColumn130.Name = "DataGridViewTextBoxColumn130"
        Me.DataGridViewTextBoxColumn130.Visible = False
        '
        'DataGridViewTextBoxColumn131
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.OrangeRed
        Me.DataGridViewTextBoxColumn131.DefaultCellStyle = DataGridViewCellStyle42
        Me.DataGridViewTextBoxColumn131.HeaderText = "平均"
        Me.DataGridViewTextBoxColumn131.Name = "DataGridViewTextBoxColumn131"
        Me.DataGridViewTextBoxColumn131.ReadOnly = True
        Me.DataGridViewTextBoxColumn131.Width = 53
        '
        'DataGridViewTextBoxColumn132
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn132.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn132.HeaderText = "発売日"
        Me.DataGridViewTextBoxColumn132.Name = "DataGridViewTextBoxColumn132"
        Me.DataGridViewTextBoxColumn132.ReadOnly = True
        Me.DataGridViewTextBoxColumn132.Width = 72
        '
        'DataGridViewTextBoxColumn133
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle44.Format = "C0"
        DataGridViewCellStyle44.NullValue = Nothing
        Me.DataGridViewTextBoxColumn133.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn133.HeaderText = "価格"
        Me.DataGridViewTextBoxColumn133.Name = "DataGridViewTextBoxColumn133"
        Me.DataGridViewTextBoxColumn133.ReadOnly = True
        Me.DataGridViewTextBoxColumn133.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn133.Width = 55
        '
        'DataGridViewTextBoxColumn134
        '
        Me.DataGridViewTextBoxColumn134.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.DataGridViewTextBoxColumn134.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn134.HeaderText = "割引率"
        Me.DataGridViewTextBoxColumn134.Name = "DataGridViewTextBoxColumn134"
        Me.DataGridViewTextBoxColumn134.ReadOnly = True
        '
        'DataGridViewTextBoxColumn135
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn135.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn135.HeaderText = "在庫"
        Me.DataGridViewTextBoxColumn135.Name = "DataGridViewTextBoxColumn135"
        Me.DataGridViewTextBoxColumn135.ReadOnly = True
        Me.DataGridViewTextBoxColumn135.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn135.Visible = False
        Me.DataGridViewTextBoxColumn135.Width = 72
        '
        'DataGridViewTextBoxColumn136
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn136.DefaultCellStyle = DataGridViewCellStyle48
        Me.DataGridViewTextBoxColumn136.HeaderText = "送料"
        Me.DataGridViewTextBoxColumn136.Name = "DataGridViewTextBoxColumn136"
        Me.DataGridViewTextBoxColumn136.ReadOnly = True
        Me.DataGridViewTextBoxColumn136.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn136.Visible = False
        Me.DataGridViewTextBoxColumn136.Width = 72
        '
        'DataGridViewTextBoxColumn137
        '
        Me.DataGridViewTextBoxColumn137.HeaderText = "種別"
        Me.DataGridViewTextBoxColumn137.Name = "DataGridViewTextBoxColumn137"
        Me.DataGridViewTextBoxColumn137.ReadOnly = True
        Me.DataGridViewTextBoxColumn137.Visible = False
        Me.DataGridViewTextBoxColumn137.Width = 44
        '
        'DataGridViewLinkColumn16
        '
        Me.DataGridViewLinkColumn16.HeaderText = "URL"
        Me.DataGridViewLinkColumn16.Name = "DataGridViewLinkColumn16"
        Me.DataGridViewLinkColumn16.ReadOnly = True
        Me.DataGridViewLinkColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn16.Visible = False
        Me.DataGridViewLinkColumn16.Width = 200
        '
        'DataGridViewTextBoxColumn138
        '
        Me.DataGridViewTextBoxColumn138.HeaderText = "No"
        Me.DataGridViewTextBoxColumn138.Name = "DataGridViewTextBoxColumn138"
        Me.DataGridViewTextBoxColumn138.Visible = False
        Me.DataGridViewTextBoxColumn138.Width = 30
        '
        'DataGridViewTextBoxColumn139
        '
        Me.DataGridViewTextBoxColumn139.HeaderText = "画像(小)"
        Me.DataGridViewTextBoxColumn139.Name = "DataGridViewTextBoxColumn139"
        Me.DataGridViewTextBoxColumn139.Visible = False
        '
        'DataGridViewTextBoxColumn140
        '
        Me.DataGridViewTextBoxColumn140.HeaderText = "画像(大)"
        Me.DataGridViewTextBoxColumn140.Name = "DataGridViewTextBoxColumn140"
        Me.DataGridViewTextBoxColumn140.Visible = False
        '
        'tabPageRTravelMyList
        '
        Me.tabPageRTravelMyList.Controls.Add(Me.dgvMyListRTravel)
        Me.tabPageRTravelMyList.ImageIndex = 4
        Me.tabPageRTravelMyList.Location = New System.Drawing.Point(4, 23)
        Me.tabPageRTravelMyList.Name = "tabPageRTravelMyList"
        Me.tabPageRTravelMyList.Size = New System.Drawing.Size(692, 648)
        Me.tabPageRTravelMyList.TabIndex = 3
        Me.tabPageRTravelMyList.Text = "楽天トラベル"
        Me.tabPageRTravelMyList.UseVisualStyleBackColor = True
        '
        'dgvMyListRTravel
        '
        Me.dgvMyListRTravel.AllowUserToAddRows = False
        Me.dgvMyListRTravel.AllowUserToDeleteRows = False
        DataGridViewCellStyle71.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvMyListRTravel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle71
        Me.dgvMyListRTravel.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle72.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle72.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle72.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle72.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle72.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle72.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMyListRTravel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle72
        Me.dgvMyListRTravel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMyListRTravel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn6, Me.DataGridViewImageColumn7, Me.DataGridViewTextBoxColumn78, Me.DataGridViewLinkColumn9, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89, Me.DataGridViewTextBoxColumn90, Me.DataGridViewTextBoxColumn91, Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewLinkColumn10, Me.DataGridViewLinkColumn11, Me.DataGridViewTextBoxColumn100, Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102, Me.DataGridViewTextBoxColumn141, Me.DataGridViewTextBoxColumn142})
        Me.dgvMyListRTravel.ContextMenuStrip = Me.ctmItemList
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle80.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle80.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle80.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle80.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle80.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle80.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMyListRTravel.DefaultCellStyle = DataGridViewCellStyle80
        Me.dgvMyListRTravel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMyListRTravel.Location = New System.Drawing.Point(0, 0)
        Me.dgvMyListRTravel.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvMyListRTravel.Name = "dgvMyListRTravel"
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle81.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle81.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle81.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle81.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMyListRTravel.RowHeadersDefaultCellStyle = DataGridViewCellStyle81
        Me.dgvMyListRTravel.RowHeadersVisible = False
        Me.dgvMyListRTravel.RowTemplate.Height = 78
        Me.dgvMyListRTravel.Size = New System.Drawing.Size(692, 648)
        Me.dgvMyListRTravel.TabIndex = 10
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.Frozen = True
        Me.DataGridViewCheckBoxColumn6.HeaderText = ""
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn6.Width = 25
        '
        'DataGridViewImageColumn7
        '
        Me.DataGridViewImageColumn7.Frozen = True
        Me.DataGridViewImageColumn7.HeaderText = "イメージ"
        Me.DataGridViewImageColumn7.Name = "DataGridViewImageColumn7"
        Me.DataGridViewImageColumn7.ReadOnly = True
        Me.DataGridViewImageColumn7.Width = 64
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.Frozen = True
        Me.DataGridViewTextBoxColumn78.HeaderText = "ホテル番号"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        Me.DataGridViewTextBoxColumn78.Visible = False
        '
        'DataGridViewLinkColumn9
        '
        DataGridViewCellStyle82.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn9.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewLinkColumn9.Frozen = True
        Me.DataGridViewLinkColumn9.HeaderText = "施設名"
        Me.DataGridViewLinkColumn9.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DataGridViewLinkColumn9.Name = "DataGridViewLinkColumn9"
        Me.DataGridViewLinkColumn9.ReadOnly = True
        Me.DataGridViewLinkColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn9.Width = 170
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.HeaderText = "施設名(裏用)"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        Me.DataGridViewTextBoxColumn79.Visible = False
        '
        'DataGridViewTextBoxColumn80
        '
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn80.DefaultCellStyle = DataGridViewCellStyle83
        Me.DataGridViewTextBoxColumn80.HeaderText = "ルーム名"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn80.Visible = False
        Me.DataGridViewTextBoxColumn80.Width = 150
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.HeaderText = "プラン名"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.Visible = False
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.HeaderText = "プラン内容"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Visible = False
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.HeaderText = "施設特色"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn83.Visible = False
        Me.DataGridViewTextBoxColumn83.Width = 300
        '
        'DataGridViewTextBoxColumn84
        '
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn84.DefaultCellStyle = DataGridViewCellStyle84
        Me.DataGridViewTextBoxColumn84.HeaderText = "最寄駅"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        Me.DataGridViewTextBoxColumn84.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn84.Width = 70
        '
        'DataGridViewTextBoxColumn85
        '
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn85.DefaultCellStyle = DataGridViewCellStyle85
        Me.DataGridViewTextBoxColumn85.HeaderText = "朝食"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        Me.DataGridViewTextBoxColumn85.Width = 52
        '
        'DataGridViewTextBoxColumn86
        '
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn86.DefaultCellStyle = DataGridViewCellStyle86
        Me.DataGridViewTextBoxColumn86.HeaderText = "朝食選択"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Visible = False
        '
        'DataGridViewTextBoxColumn87
        '
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn87.DefaultCellStyle = DataGridViewCellStyle87
        Me.DataGridViewTextBoxColumn87.HeaderText = "夕食"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Width = 52
        '
        'DataGridViewTextBoxColumn88
        '
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle88
        Me.DataGridViewTextBoxColumn88.HeaderText = "夕食選択"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        Me.DataGridViewTextBoxColumn88.Visible = False
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.HeaderText = "宿泊日"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.ReadOnly = True
        Me.DataGridViewTextBoxColumn89.Visible = False
        '
        'DataGridViewTextBoxColumn90
        '
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle89.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle89.Format = "C0"
        DataGridViewCellStyle89.NullValue = Nothing
        Me.DataGridViewTextBoxColumn90.DefaultCellStyle = DataGridViewCellStyle89
        Me.DataGridViewTextBoxColumn90.HeaderText = "宿泊料金"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.ReadOnly = True
        Me.DataGridViewTextBoxColumn90.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn90.Width = 80
        '
        'DataGridViewTextBoxColumn91
        '
        Me.DataGridViewTextBoxColumn91.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle90.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn91.DefaultCellStyle = DataGridViewCellStyle90
        Me.DataGridViewTextBoxColumn91.HeaderText = "住所"
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.ReadOnly = True
        Me.DataGridViewTextBoxColumn91.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.HeaderText = "施設電話番号"
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.ReadOnly = True
        Me.DataGridViewTextBoxColumn92.Visible = False
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.HeaderText = "FAX番号"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.ReadOnly = True
        Me.DataGridViewTextBoxColumn93.Visible = False
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.HeaderText = "交通アクセス"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.ReadOnly = True
        Me.DataGridViewTextBoxColumn94.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn94.Visible = False
        Me.DataGridViewTextBoxColumn94.Width = 200
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.HeaderText = "チェックイン"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.ReadOnly = True
        Me.DataGridViewTextBoxColumn95.Visible = False
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.HeaderText = "チェックアウト"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.ReadOnly = True
        Me.DataGridViewTextBoxColumn96.Visible = False
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.HeaderText = "駐車場情報"
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.ReadOnly = True
        Me.DataGridViewTextBoxColumn97.Visible = False
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.HeaderText = "施設タイプ"
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.ReadOnly = True
        Me.DataGridViewTextBoxColumn98.Visible = False
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.HeaderText = "宿泊予約センターTel"
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.ReadOnly = True
        Me.DataGridViewTextBoxColumn99.Visible = False
        '
        'DataGridViewLinkColumn10
        '
        Me.DataGridViewLinkColumn10.HeaderText = "施設URL"
        Me.DataGridViewLinkColumn10.Name = "DataGridViewLinkColumn10"
        Me.DataGridViewLinkColumn10.ReadOnly = True
        Me.DataGridViewLinkColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn10.Visible = False
        Me.DataGridViewLinkColumn10.Width = 200
        '
        'DataGridViewLinkColumn11
        '
        Me.DataGridViewLinkColumn11.HeaderText = "予約URL"
        Me.DataGridViewLinkColumn11.Name = "DataGridViewLinkColumn11"
        Me.DataGridViewLinkColumn11.ReadOnly = True
        Me.DataGridViewLinkColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.HeaderText = "楽天ポイント付与率"
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.ReadOnly = True
        Me.DataGridViewTextBoxColumn100.Visible = False
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.HeaderText = "施設画像URL"
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.ReadOnly = True
        Me.DataGridViewTextBoxColumn101.Visible = False
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.HeaderText = "緯度"
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        Me.DataGridViewTextBoxColumn102.ReadOnly = True
        Me.DataGridViewTextBoxColumn102.Visible = False
        '
        'DataGridViewTextBoxColumn141
        '
        Me.DataGridViewTextBoxColumn141.HeaderText = "経度"
        Me.DataGridViewTextBoxColumn141.Name = "DataGridViewTextBoxColumn141"
        Me.DataGridViewTextBoxColumn141.ReadOnly = True
        Me.DataGridViewTextBoxColumn141.Visible = False
        '
        'DataGridViewTextBoxColumn142
        '
        Me.DataGridViewTextBoxColumn142.HeaderText = "No"
        Me.DataGridViewTextBoxColumn142.Name = "DataGridViewTextBoxColumn142"
        Me.DataGridViewTextBoxColumn142.Visible = False
        Me.DataGridViewTextBoxColumn142.Width = 30
        '
        'btnMyList3
        '
        Me.btnMyList3.Image = CType(resources.GetObject("btnMyList3.Image"), System.Drawing.Image)
        Me.btnMyList3.Location = New System.Drawing.Point(277, 0)
        Me.btnMyList3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMyList3.Name = "btnMyList3"
        Me.btnMyList3.Size = New System.Drawing.Size(64, 48)
        Me.btnMyList3.TabIndex = 40
        Me.btnMyList3.UseVisualStyleBackColor = True
        '
        'btnMyList2
        '
        Me.btnMyList2.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMyList2.Image = CType(resources.GetObject("btnMyList2.Image"), System.Drawing.Image)
        Me.btnMyList2.Location = New System.Drawing.Point(164, 0)
        Me.btnMyList2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMyList2.Name = "btnMyList2"
        Me.btnMyList2.Size = New System.Drawing.Size(113, 48)
        Me.btnMyList2.TabIndex = 30
        Me.btnMyList2.UseVisualStyleBackColor = True
        '
        'btnMyList1
        '
        Me.btnMyList1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMyList1.Image = CType(resources.GetObject("btnMyList1.Image"), System.Drawing.Image)
        Me.btnMyList1.Location = New System.Drawing.Point(2, 0)
        Me.btnMyList1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMyList1.Name = "btnMyList1"
        Me.btnMyList1.Size = New System.Drawing.Size(162, 48)
        Me.btnMyList1.TabIndex = 20
        Me.btnMyList1.UseVisualStyleBackColor = True
        '
        'wbMyList
        '
        Me.wbMyList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbMyList.IsWebBrowserContextMenuEnabled = False
        Me.wbMyList.Location = New System.Drawing.Point(2, 48)
        Me.wbMyList.Margin = New System.Windows.Forms.Padding(0)
        Me.wbMyList.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMyList.Name = "wbMyList"
        Me.wbMyList.ScriptErrorsSuppressed = True
        Me.wbMyList.Size = New System.Drawing.Size(340, 627)
        Me.wbMyList.TabIndex = 50
        '
        'tabBrowser
        '
        Me.tabBrowser.Controls.Add(Me.wbMain)
        Me.tabBrowser.Controls.Add(Me.tStripBrwsr)
        Me.tabBrowser.ImageIndex = 6
        Me.tabBrowser.Location = New System.Drawing.Point(4, 24)
        Me.tabBrowser.Name = "tabBrowser"
        Me.tabBrowser.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBrowser.Size = New System.Drawing.Size(1052, 681)
        Me.tabBrowser.TabIndex = 12
        Me.tabBrowser.Text = "ウェブブラウザ"
        Me.ToolTip1.SetToolTip(Me.tabBrowser, "ウェブブラウザ")
        Me.tabBrowser.UseVisualStyleBackColor = True
        '
        'wbMain
        '
        Me.wbMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbMain.Location = New System.Drawing.Point(3, 43)
        Me.wbMain.Margin = New System.Windows.Forms.Padding(0)
        Me.wbMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbMain.Name = "wbMain"
        Me.wbMain.ScriptErrorsSuppressed = True
        Me.wbMain.Size = New System.Drawing.Size(1046, 635)
        Me.wbMain.TabIndex = 2
        Me.wbMain.Url = New System.Uri("", System.UriKind.Relative)
        '
        'tStripBrwsr
        '
        Me.tStripBrwsr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tStripBrwsr.AutoSize = False
        Me.tStripBrwsr.BackgroundImage = CType(resources.GetObject("tStripBrwsr.BackgroundImage"), System.Drawing.Image)
        Me.tStripBrwsr.Dock = System.Windows.Forms.DockStyle.None
        Me.tStripBrwsr.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tStripBrwsr.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssBrwsBack, Me.tssBrwsForwd, Me.tssBrwsStop, Me.tssBrwsRefresh, Me.ToolStripSeparator2, Me.tssGoSoftHomeURL, Me.tssGoToRakuten, Me.tssGoToAmazon, Me.tssBrwsBkmk, Me.tssBrwsDelBkmk, Me.tssBrwsAddUrl, Me.ToolStripSeparator8, Me.tssBrwsCbox, Me.tssBrwsGo, Me.ToolStripSeparator3, Me.tssBrwsIDPassFill, Me.tssBrwsIDPassManage})
        Me.tStripBrwsr.Location = New System.Drawing.Point(3, 4)
        Me.tStripBrwsr.Name = "tStripBrwsr"
        Me.tStripBrwsr.Padding = New System.Windows.Forms.Padding(0)
        Me.tStripBrwsr.Size = New System.Drawing.Size(1046, 34)
        Me.tStripBrwsr.TabIndex = 1
        Me.tStripBrwsr.Text = "ブラウザツールバー"
        '
        'tssBrwsBack
        '
        Me.tssBrwsBack.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssBrwsBack.Enabled = False
        Me.tssBrwsBack.Image = CType(resources.GetObject("tssBrwsBack.Image"), System.Drawing.Image)
        Me.tssBrwsBack.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsBack.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsBack.Name = "tssBrwsBack"
        Me.tssBrwsBack.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssBrwsBack.Size = New System.Drawing.Size(28, 31)
        Me.tssBrwsBack.Text = "ToolStripSplitButton1"
        Me.tssBrwsBack.ToolTipText = "前に戻る"
        '
        'tssBrwsForwd
        '
        Me.tssBrwsForwd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssBrwsForwd.Enabled = False
        Me.tssBrwsForwd.Image = CType(resources.GetObject("tssBrwsForwd.Image"), System.Drawing.Image)
        Me.tssBrwsForwd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsForwd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsForwd.Name = "tssBrwsForwd"
        Me.tssBrwsForwd.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssBrwsForwd.Size = New System.Drawing.Size(28, 31)
        Me.tssBrwsForwd.Text = "ToolStripButton1"
        Me.tssBrwsForwd.ToolTipText = "次に進む"
        '
        'tssBrwsStop
        '
        Me.tssBrwsStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssBrwsStop.Enabled = False
        Me.tssBrwsStop.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.tssBrwsStop.Image = CType(resources.GetObject("tssBrwsStop.Image"), System.Drawing.Image)
        Me.tssBrwsStop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsStop.Name = "tssBrwsStop"
        Me.tssBrwsStop.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssBrwsStop.Size = New System.Drawing.Size(28, 31)
        Me.tssBrwsStop.Text = "ToolStripButton2"
        Me.tssBrwsStop.ToolTipText = "読み込みを中止"
        '
        'tssBrwsRefresh
        '
        Me.tssBrwsRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssBrwsRefresh.Enabled = False
        Me.tssBrwsRefresh.Image = CType(resources.GetObject("tssBrwsRefresh.Image"), System.Drawing.Image)
        Me.tssBrwsRefresh.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsRefresh.Name = "tssBrwsRefresh"
        Me.tssBrwsRefresh.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssBrwsRefresh.Size = New System.Drawing.Size(28, 31)
        Me.tssBrwsRefresh.Text = "ToolStripButton3"
        Me.tssBrwsRefresh.ToolTipText = "更新"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'tssGoSoftHomeURL
        '
        Me.tssGoSoftHomeURL.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssGoSoftHomeURL.Image = CType(resources.GetObject("tssGoSoftHomeURL.Image"), System.Drawing.Image)
        Me.tssGoSoftHomeURL.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssGoSoftHomeURL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssGoSoftHomeURL.Name = "tssGoSoftHomeURL"
        Me.tssGoSoftHomeURL.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssGoSoftHomeURL.Size = New System.Drawing.Size(28, 31)
        Me.tssGoSoftHomeURL.Text = "楽々ショッピーホームへ"
        '
        'tssGoToRakuten
        '
        Me.tssGoToRakuten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssGoToRakuten.Image = CType(resources.GetObject("tssGoToRakuten.Image"), System.Drawing.Image)
        Me.tssGoToRakuten.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssGoToRakuten.Name = "tssGoToRakuten"
        Me.tssGoToRakuten.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssGoToRakuten.Size = New System.Drawing.Size(28, 31)
        Me.tssGoToRakuten.Text = "楽天市場へ移動"
        '
        'tssGoToAmazon
        '
        Me.tssGoToAmazon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssGoToAmazon.Image = CType(resources.GetObject("tssGoToAmazon.Image"), System.Drawing.Image)
        Me.tssGoToAmazon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssGoToAmazon.Name = "tssGoToAmazon"
        Me.tssGoToAmazon.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssGoToAmazon.Size = New System.Drawing.Size(28, 31)
        Me.tssGoToAmazon.Text = "Amazonへ移動"
        '
        'tssBrwsBkmk
        '
        Me.tssBrwsBkmk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssBrwsBkmk.Image = CType(resources.GetObject("tssBrwsBkmk.Image"), System.Drawing.Image)
        Me.tssBrwsBkmk.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsBkmk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsBkmk.Name = "tssBrwsBkmk"
        Me.tssBrwsBkmk.Padding = New System.Windows.Forms.Padding(2, 2, 2, 0)
        Me.tssBrwsBkmk.Size = New System.Drawing.Size(33, 31)
        Me.tssBrwsBkmk.Text = "ToolStripDropDownButton1"
        Me.tssBrwsBkmk.ToolTipText = "お気に入りに登録したページの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "一覧をドロップダウンから選択して開きます。"
        '
        'tssBrwsDelBkmk
        '
        Me.tssBrwsDelBkmk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssBrwsDelBkmk.Image = CType(resources.GetObject("tssBrwsDelBkmk.Image"), System.Drawing.Image)
        Me.tssBrwsDelBkmk.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsDelBkmk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsDelBkmk.Name = "tssBrwsDelBkmk"
        Me.tssBrwsDelBkmk.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssBrwsDelBkmk.Size = New System.Drawing.Size(28, 31)
        Me.tssBrwsDelBkmk.Text = "ToolStripButton1"
        Me.tssBrwsDelBkmk.ToolTipText = "お気に入りに登録したページを削除します。"
        '
        'tssBrwsAddUrl
        '
        Me.tssBrwsAddUrl.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssBrwsAddUrl.Image = CType(resources.GetObject("tssBrwsAddUrl.Image"), System.Drawing.Image)
        Me.tssBrwsAddUrl.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsAddUrl.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsAddUrl.Name = "tssBrwsAddUrl"
        Me.tssBrwsAddUrl.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tssBrwsAddUrl.Size = New System.Drawing.Size(28, 31)
        Me.tssBrwsAddUrl.Text = "ToolStripButton1"
        Me.tssBrwsAddUrl.ToolTipText = "開いているページを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "お気に入りに追加します。"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 34)
        '
        'tssBrwsCbox
        '
        Me.tssBrwsCbox.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.tssBrwsCbox.Name = "tssBrwsCbox"
        Me.tssBrwsCbox.Size = New System.Drawing.Size(340, 34)
        '
        'tssBrwsGo
        '
        Me.tssBrwsGo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssBrwsGo.Image = CType(resources.GetObject("tssBrwsGo.Image"), System.Drawing.Image)
        Me.tssBrwsGo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsGo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsGo.Name = "tssBrwsGo"
        Me.tssBrwsGo.Padding = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.tssBrwsGo.Size = New System.Drawing.Size(32, 31)
        Me.tssBrwsGo.Text = "指定したURLを開く"
        Me.tssBrwsGo.ToolTipText = "指定したURLを開く"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 34)
        '
        'tssBrwsIDPassFill
        '
        Me.tssBrwsIDPassFill.Image = CType(resources.GetObject("tssBrwsIDPassFill.Image"), System.Drawing.Image)
        Me.tssBrwsIDPassFill.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsIDPassFill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsIDPassFill.Name = "tssBrwsIDPassFill"
        Me.tssBrwsIDPassFill.Size = New System.Drawing.Size(85, 31)
        Me.tssBrwsIDPassFill.Text = "自動入力"
        '
        'tssBrwsIDPassManage
        '
        Me.tssBrwsIDPassManage.Image = CType(resources.GetObject("tssBrwsIDPassManage.Image"), System.Drawing.Image)
        Me.tssBrwsIDPassManage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssBrwsIDPassManage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssBrwsIDPassManage.Name = "tssBrwsIDPassManage"
        Me.tssBrwsIDPassManage.Size = New System.Drawing.Size(112, 31)
        Me.tssBrwsIDPassManage.Text = "アカウント管理"
        '
        'ToolStripLabel
        '
        Me.ToolStripLabel.AutoSize = False
        Me.ToolStripLabel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslRakuten, Me.tslAmazon, Me.tslRakuBooks, Me.tslRTravel, Me.tslBrowserStatus})
        Me.ToolStripLabel.Location = New System.Drawing.Point(0, 740)
        Me.ToolStripLabel.Name = "ToolStripLabel"
        Me.ToolStripLabel.Size = New System.Drawing.Size(1084, 23)
        Me.ToolStripLabel.TabIndex = 3
        Me.ToolStripLabel.Text = "StatusStrip1"
        '
        'tslRakuten
        '
        Me.tslRakuten.AutoSize = False
        Me.tslRakuten.BackColor = System.Drawing.Color.Transparent
        Me.tslRakuten.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tslRakuten.Image = CType(resources.GetObject("tslRakuten.Image"), System.Drawing.Image)
        Me.tslRakuten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslRakuten.Name = "tslRakuten"
        Me.tslRakuten.Size = New System.Drawing.Size(140, 18)
        Me.tslRakuten.Text = "楽天"
        Me.tslRakuten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tslAmazon
        '
        Me.tslAmazon.AutoSize = False
        Me.tslAmazon.BackColor = System.Drawing.Color.Transparent
        Me.tslAmazon.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tslAmazon.Image = CType(resources.GetObject("tslAmazon.Image"), System.Drawing.Image)
        Me.tslAmazon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslAmazon.Name = "tslAmazon"
        Me.tslAmazon.Size = New System.Drawing.Size(140, 18)
        Me.tslAmazon.Text = "Amazon"
        Me.tslAmazon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tslRakuBooks
        '
        Me.tslRakuBooks.AutoSize = False
        Me.tslRakuBooks.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tslRakuBooks.Image = CType(resources.GetObject("tslRakuBooks.Image"), System.Drawing.Image)
        Me.tslRakuBooks.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslRakuBooks.Name = "tslRakuBooks"
        Me.tslRakuBooks.Size = New System.Drawing.Size(140, 18)
        Me.tslRakuBooks.Text = "楽天ブックス"
        Me.tslRakuBooks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tslRTravel
        '
        Me.tslRTravel.AutoSize = False
        Me.tslRTravel.BackColor = System.Drawing.Color.Transparent
        Me.tslRTravel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.tslRTravel.Image = CType(resources.GetObject("tslRTravel.Image"), System.Drawing.Image)
        Me.tslRTravel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslRTravel.Name = "tslRTravel"
        Me.tslRTravel.Size = New System.Drawing.Size(140, 18)
        Me.tslRTravel.Text = "楽天トラベル"
        Me.tslRTravel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tslBrowserStatus
        '
        Me.tslBrowserStatus.BackColor = System.Drawing.Color.Transparent
        Me.tslBrowserStatus.Image = CType(resources.GetObject("tslBrowserStatus.Image"), System.Drawing.Image)
        Me.tslBrowserStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub
 
End Class
