Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRankingTravelTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(103, 20)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(29, 12)
        Me.Label91.TabIndex = 5
        Me.Label91.Text = "性別"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(6, 20)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(29, 12)
        Me.Label90.TabIndex = 4
        Me.Label90.Text = "年代"
        '
        'cboxRRankSex
        '
        Me.cboxRRankSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRRankSex.FormattingEnabled = True
        Me.cboxRRankSex.Items.AddRange(New Object() {"指定しない", "男性", "女性"})
        Me.cboxRRankSex.Location = New System.Drawing.Point(105, 35)
        Me.cboxRRankSex.Name = "cboxRRankSex"
        Me.cboxRRankSex.Size = New System.Drawing.Size(80, 20)
        Me.cboxRRankSex.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cboxRRankSex, "性別で楽天ランキング市場の売れ筋商品を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "取得する場合に任意の性別を指定します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※年代と組み合わせるこ" & _
                "とができます。")
        '
        'cboxRRankAge
        '
        Me.cboxRRankAge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRRankAge.FormattingEnabled = True
        Me.cboxRRankAge.Items.AddRange(New Object() {"指定なし", "10代", "20代", "30代", "40代", "50代以上"})
        Me.cboxRRankAge.Location = New System.Drawing.Point(8, 35)
        Me.cboxRRankAge.Name = "cboxRRankAge"
        Me.cboxRRankAge.Size = New System.Drawing.Size(80, 20)
        Me.cboxRRankAge.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.cboxRRankAge, "年代で楽天ランキング市場の売れ筋商品を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "取得する場合に任意の年代を指定します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※性別と組み合わせることができま" & _
                "す。")
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.tvRRankGenreNode)
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 132)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(198, 512)
        Me.GroupBox3.TabIndex = 3000
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "楽天商品ジャンル"
        '
        'tvRRankGenreNode
        '
        Me.tvRRankGenreNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRRankGenreNode.ImageIndex = 0
        Me.tvRRankGenreNode.ImageList = Me.ImageList1
        Me.tvRRankGenreNode.ItemHeight = 20
        Me.tvRRankGenreNode.Location = New System.Drawing.Point(3, 15)
        Me.tvRRankGenreNode.Name = "tvRRankGenreNode"
        Me.tvRRankGenreNode.SelectedImageIndex = 1
        Me.tvRRankGenreNode.ShowNodeToolTips = True
        Me.tvRRankGenreNode.Size = New System.Drawing.Size(192, 494)
        Me.tvRRankGenreNode.TabIndex = 50
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(210, 6)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox9)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblRRankingStatus)
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgvRRank)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer2.Panel2.Controls.Add(Me.btnRRankingBuy)
        Me.SplitContainer2.Panel2.Controls.Add(Me.wbRRanking)
        Me.SplitContainer2.Size = New System.Drawing.Size(836, 669)
        Me.SplitContainer2.SplitterDistance = 554
        Me.SplitContainer2.TabIndex = 5000
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.chkShowRRankCredit)
        Me.GroupBox9.Controls.Add(Me.btnRakuGenreRefresh)
        Me.GroupBox9.Controls.Add(Me.chkShowRRankAvaila)
        Me.GroupBox9.Controls.Add(Me.chkShowRRankPostage)
        Me.GroupBox9.Controls.Add(Me.chkShowRRankTax)
        Me.GroupBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox9.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(546, 42)
        Me.GroupBox9.TabIndex = 4000
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "絞込み表示"
        '
        'chkShowRRankCredit
        '
        Me.chkShowRRankCredit.AutoSize = True
        Me.chkShowRRankCredit.Checked = My.MySettings.Default.RRcredit
        Me.chkShowRRankCredit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RRcredit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowRRankCredit.ForeColor = System.Drawing.Color.Black
        Me.chkShowRRankCredit.Location = New System.Drawing.Point(177, 18)
        Me.chkShowRRankCredit.Name = "chkShowRRankCredit"
        Me.chkShowRRankCredit.Size = New System.Drawing.Size(135, 16)
        Me.chkShowRRankCredit.TabIndex = 90
        Me.chkShowRRankCredit.Text = "クレジット決済対応のみ"
        Me.chkShowRRankCredit.UseVisualStyleBackColor = True
        '
        'btnRakuGenreRefresh
        '
        Me.btnRakuGenreRefresh.Image = CType(resources.GetObject("btnRakuGenreRefresh.Image"), System.Drawing.Image)
        Me.btnRakuGenreRefresh.Location = New System.Drawing.Point(504, 13)
        Me.btnRakuGenreRefresh.Name = "btnRakuGenreRefresh"
        Me.btnRakuGenreRefresh.Size = New System.Drawing.Size(25, 25)
        Me.btnRakuGenreRefresh.TabIndex = 99
        Me.btnRakuGenreRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRakuGenreRefresh, "HyperBloggerが利用する楽天市場の商品ジャンルデータを、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最新の情報に更新します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※更新が完了するにはしばらく時間がかかります。")
        Me.btnRakuGenreRefresh.UseVisualStyleBackColor = True
        Me.btnRakuGenreRefresh.Visible = False
        '
        'chkShowRRankAvaila
        '
        Me.chkShowRRankAvaila.AutoSize = True
        Me.chkShowRRankAvaila.Checked = My.MySettings.Default.RRavaila
        Me.chkShowRRankAvaila.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowRRankAvaila.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RRavaila", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowRRankAvaila.ForeColor = System.Drawing.Color.Black
        Me.chkShowRRankAvaila.Location = New System.Drawing.Point(318, 18)
        Me.chkShowRRankAvaila.Name = "chkShowRRankAvaila"
        Me.chkShowRRankAvaila.Size = New System.Drawing.Size(93, 16)
        Me.chkShowRRankAvaila.TabIndex = 100
        Me.chkShowRRankAvaila.Text = "販売可能のみ"
        Me.chkShowRRankAvaila.UseVisualStyleBackColor = True
        '
        'chkShowRRankPostage
        '
        Me.chkShowRRankPostage.AutoSize = True
        Me.chkShowRRankPostage.Checked = My.MySettings.Default.RRpostage
        Me.chkShowRRankPostage.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RRpostage", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowRRankPostage.ForeColor = System.Drawing.Color.Black
        Me.chkShowRRankPostage.Location = New System.Drawing.Point(90, 18)
        Me.chkShowRRankPostage.Name = "chkShowRRankPostage"
        Me.chkShowRRankPostage.Size = New System.Drawing.Size(81, 16)
        Me.chkShowRRankPostage.TabIndex = 80
        Me.chkShowRRankPostage.Text = "送料込のみ"
        Me.chkShowRRankPostage.UseVisualStyleBackColor = True
        '
        'chkShowRRankTax
        '
        Me.chkShowRRankTax.AutoSize = True
        Me.chkShowRRankTax.Checked = My.MySettings.Default.RRtax
        Me.chkShowRRankTax.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RRtax", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowRRankTax.ForeColor = System.Drawing.Color.Black
        Me.chkShowRRankTax.Location = New System.Drawing.Point(15, 18)
        Me.chkShowRRankTax.Name = "chkShowRRankTax"
        Me.chkShowRRankTax.Size = New System.Drawing.Size(69, 16)
        Me.chkShowRRankTax.TabIndex = 70
        Me.chkShowRRankTax.Text = "税込のみ"
        Me.chkShowRRankTax.UseVisualStyleBackColor = True
        '
        'lblRRankingStatus
        '
        Me.lblRRankingStatus.AutoSize = True
        Me.lblRRankingStatus.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblRRankingStatus.Location = New System.Drawing.Point(3, 54)
        Me.lblRRankingStatus.Name = "lblRRankingStatus"
        Me.lblRRankingStatus.Size = New System.Drawing.Size(117, 12)
        Me.lblRRankingStatus.TabIndex = 2
        Me.lblRRankingStatus.Text = "検索後情報表示ラベル"
        '
        'dgvRRank
        '
        Me.dgvRRank.AllowUserToAddRows = False
        Me.dgvRRank.AllowUserToDeleteRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvRRank.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvRRank.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRRank.BackgroundColor = System.Drawing.Color.White
        Me.dgvRRank.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRRank.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvRRank.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRRank.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn39, Me.DataGridViewImageColumn2, Me.DataGridViewTextBoxColumn24, Me.itemCodeRRanking, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn41, Me.DataGridViewLinkColumn22, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn44, Me.shopCodeRRankingu, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.StartTime, Me.RRankingAvailability})
        Me.dgvRRank.ContextMenuStrip = Me.ctmItemList
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRRank.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvRRank.Location = New System.Drawing.Point(0, 70)
        Me.dgvRRank.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvRRank.Name = "dgvRRank"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRRank.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvRRank.RowHeadersVisible = False
        Me.dgvRRank.RowTemplate.Height = 21
        Me.dgvRRank.Size = New System.Drawing.Size(552, 597)
        Me.dgvRRank.TabIndex = 110
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.Frozen = True
        Me.DataGridViewTextBoxColumn39.HeaderText = "順位"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn39.Width = 36
        '
        'DataGridViewImageColumn2
        '
        Me.DataGridViewImageColumn2.Frozen = True
        Me.DataGridViewImageColumn2.HeaderText = "商品画像"
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        Me.DataGridViewImageColumn2.Width = 65
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn24.Frozen = True
        Me.DataGridViewTextBoxColumn24.HeaderText = "タイトル"
        Me.DataGridViewTextBoxColumn24.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.Width = 217
        '
        'itemCodeRRanking
        '
        Me.itemCodeRRanking.HeaderText = "商品コード"
        Me.itemCodeRRanking.Name = "itemCodeRRanking"
        Me.itemCodeRRanking.ReadOnly = True
        Me.itemCodeRRanking.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "商品説明"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 360
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.OrangeRed
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn53.HeaderText = "平均"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Width = 52
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "レビュー数"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn38.HeaderText = "価格"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn38.Width = 58
        '
        'DataGridViewTextBoxColumn46
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn46.HeaderText = "税"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        Me.DataGridViewTextBoxColumn46.Width = 52
        '
        'DataGridViewTextBoxColumn47
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn47.HeaderText = "送料"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Width = 52
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn41.HeaderText = "在庫"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn41.ToolTipText = "現在該当の商品が販売中かを確認できます。"
        '
        'DataGridViewLinkColumn22
        '
        Me.DataGridViewLinkColumn22.HeaderText = "URL"
        Me.DataGridViewLinkColumn22.Name = "DataGridViewLinkColumn22"
        Me.DataGridViewLinkColumn22.ReadOnly = True
        Me.DataGridViewLinkColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn22.Visible = False
        Me.DataGridViewLinkColumn22.Width = 200
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "No"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 30
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "ショップ名"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'shopCodeRRankingu
        '
        Me.shopCodeRRankingu.HeaderText = "ショップコード"
        Me.shopCodeRRankingu.Name = "shopCodeRRankingu"
        Me.shopCodeRRankingu.ReadOnly = True
        Me.shopCodeRRankingu.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "ショップURL"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Visible = False
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.HeaderText = "クレカ"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "画像(小)"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "画像(中)"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'StartTime
        '
        Me.StartTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StartTime.DefaultCellStyle = DataGridViewCellStyle19
        Me.StartTime.HeaderText = "タイムセール"
        Me.StartTime.Name = "StartTime"
        Me.StartTime.ReadOnly = True
        Me.StartTime.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StartTime.Visible = False
        '
        'RRankingAvailability
        '
        Me.RRankingAvailability.HeaderText = "販売可能・不可"
        Me.RRankingAvailability.Name = "RRankingAvailability"
        Me.RRankingAvailability.ReadOnly = True
        Me.RRankingAvailability.Visible = False
        '
        'btnRRankingBuy
        '
        Me.btnRRankingBuy.Image = CType(resources.GetObject("btnRRankingBuy.Image"), System.Drawing.Image)
        Me.btnRRankingBuy.Location = New System.Drawing.Point(0, 0)
        Me.btnRRankingBuy.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRRankingBuy.Name = "btnRRankingBuy"
        Me.btnRRankingBuy.Size = New System.Drawing.Size(276, 48)
        Me.btnRRankingBuy.TabIndex = 120
        Me.btnRRankingBuy.UseVisualStyleBackColor = True
        '
        'wbRRanking
        '
        Me.wbRRanking.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbRRanking.IsWebBrowserContextMenuEnabled = False
        Me.wbRRanking.Location = New System.Drawing.Point(0, 48)
        Me.wbRRanking.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbRRanking.Name = "wbRRanking"
        Me.wbRRanking.ScriptErrorsSuppressed = True
        Me.wbRRanking.Size = New System.Drawing.Size(276, 619)
        Me.wbRRanking.TabIndex = 130
        '
        'gboxRRankType
        '
        Me.gboxRRankType.Controls.Add(Me.rbtnRRankAgeSex)
        Me.gboxRRankType.Controls.Add(Me.rbtnRRankGenre)
        Me.gboxRRankType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gboxRRankType.Location = New System.Drawing.Point(6, 6)
        Me.gboxRRankType.Name = "gboxRRankType"
        Me.gboxRRankType.Size = New System.Drawing.Size(198, 45)
        Me.gboxRRankType.TabIndex = 1000
        Me.gboxRRankType.TabStop = False
        Me.gboxRRankType.Text = "ランキング取得種別"
        '
        'rbtnRRankAgeSex
        '
        Me.rbtnRRankAgeSex.AutoSize = True
        Me.rbtnRRankAgeSex.ForeColor = System.Drawing.Color.Black
        Me.rbtnRRankAgeSex.Location = New System.Drawing.Point(96, 19)
        Me.rbtnRRankAgeSex.Name = "rbtnRRankAgeSex"
        Me.rbtnRRankAgeSex.Size = New System.Drawing.Size(77, 16)
        Me.rbtnRRankAgeSex.TabIndex = 20
        Me.rbtnRRankAgeSex.TabStop = True
        Me.rbtnRRankAgeSex.Text = "年代/性別"
        Me.ToolTip1.SetToolTip(Me.rbtnRRankAgeSex, "楽天ランキング市場内の売れ筋商品の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ランキングを年代と性別で取得する場合に指定します。")
        Me.rbtnRRankAgeSex.UseVisualStyleBackColor = True
        '
        'rbtnRRankGenre
        '
        Me.rbtnRRankGenre.AutoSize = True
        Me.rbtnRRankGenre.ForeColor = System.Drawing.Color.Black
        Me.rbtnRRankGenre.Location = New System.Drawing.Point(6, 19)
        Me.rbtnRRankGenre.Name = "rbtnRRankGenre"
        Me.rbtnRRankGenre.Size = New System.Drawing.Size(84, 16)
        Me.rbtnRRankGenre.TabIndex = 10
        Me.rbtnRRankGenre.TabStop = True
        Me.rbtnRRankGenre.Text = "商品ジャンル"
        Me.ToolTip1.SetToolTip(Me.rbtnRRankGenre, "楽天ランキング市場内の売れ筋商品の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ランキングを商品ジャンルで取得する場合に指定します。")
        Me.rbtnRRankGenre.UseVisualStyleBackColor = True
        '
        'btnRRankGet
        '
        Me.btnRRankGet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRRankGet.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRRankGet.Image = CType(resources.GetObject("btnRRankGet.Image"), System.Drawing.Image)
        Me.btnRRankGet.Location = New System.Drawing.Point(6, 650)
        Me.btnRRankGet.Name = "btnRRankGet"
        Me.btnRRankGet.Size = New System.Drawing.Size(198, 25)
        Me.btnRRankGet.TabIndex = 60
        Me.btnRRankGet.Text = "この条件でランキング取得"
        Me.btnRRankGet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRRankGet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRRankGet, "指定した条件に従って楽天商品ランキングを取得します。")
        Me.btnRRankGet.UseVisualStyleBackColor = True
        '
        'tabRakuTravel
        '
        Me.tabRakuTravel.BackColor = System.Drawing.Color.White
        Me.tabRakuTravel.Controls.Add(Me.Panel4)
        Me.tabRakuTravel.Controls.Add(Me.SplitContainer4)
        Me.tabRakuTravel.Controls.Add(Me.GroupBox7)
        Me.tabRakuTravel.Controls.Add(Me.GroupBox6)
        Me.tabRakuTravel.Controls.Add(Me.GroupBox5)
        Me.tabRakuTravel.Controls.Add(Me.GroupBox4)
        Me.tabRakuTravel.Controls.Add(Me.GroupBox22)
        Me.tabRakuTravel.Controls.Add(Me.gboxRTravelSrchItems)
        Me.tabRakuTravel.Controls.Add(Me.btnRTravelGet)
        Me.tabRakuTravel.ImageIndex = 4
        Me.tabRakuTravel.Location = New System.Drawing.Point(4, 24)
        Me.tabRakuTravel.Name = "tabRakuTravel"
        Me.tabRakuTravel.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRakuTravel.Size = New System.Drawing.Size(1052, 681)
        Me.tabRakuTravel.TabIndex = 11
        Me.tabRakuTravel.Text = "楽天トラベル"
        Me.tabRakuTravel.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.btnAddMyListRTravel)
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Location = New System.Drawing.Point(210, 643)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(840, 30)
        Me.Panel4.TabIndex = 9000
        '
        'btnAddMyListRTravel
        '
        Me.btnAddMyListRTravel.Image = CType(resources.GetObject("btnAddMyListRTravel.Image"), System.Drawing.Image)
        Me.btnAddMyListRTravel.Location = New System.Drawing.Point(137, 3)
        Me.btnAddMyListRTravel.Name = "btnAddMyListRTravel"
        Me.btnAddMyListRTravel.Size = New System.Drawing.Size(60, 25)
        Me.btnAddMyListRTravel.TabIndex = 310
        Me.btnAddMyListRTravel.Text = "追加"
        Me.btnAddMyListRTravel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddMyListRTravel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAddMyListRTravel, "検索結果リストでチェックしたプランを、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マイリスト(お気に入り)に追加します。")
        Me.btnAddMyListRTravel.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.Image = CType(resources.GetObject("Label50.Image"), System.Drawing.Image)
        Me.Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label50.Location = New System.Drawing.Point(3, 4)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(128, 23)
        Me.Label50.TabIndex = 108
        Me.Label50.Text = "した商品をマイリストへ"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer4.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(210, 6)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.GroupBox8)
        Me.SplitContainer4.Panel1.Controls.Add(Me.dgvRTravel)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer4.Panel2.Controls.Add(Me.btnRTravelMap)
        Me.SplitContainer4.Panel2.Controls.Add(Me.btnRTravelHotelInfo)
        Me.SplitContainer4.Panel2.Controls.Add(Me.BtnRTravelReserve)
        Me.SplitContainer4.Panel2.Controls.Add(Me.wbRakuTravel)
        Me.SplitContainer4.Size = New System.Drawing.Size(836, 635)
        Me.SplitContainer4.SplitterDistance = 530
        Me.SplitContainer4.TabIndex = 8000
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.chkShowDinner)
        Me.GroupBox8.Controls.Add(Me.chkShowMorning)
        Me.GroupBox8.Controls.Add(Me.chkShowPension)
        Me.GroupBox8.Controls.Add(Me.chkShowRyokan)
        Me.GroupBox8.Controls.Add(Me.chkShowHotel)
        Me.GroupBox8.Controls.Add(Me.btnCityCode)
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox8.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(522, 42)
        Me.GroupBox8.TabIndex = 7000
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "絞込み表示"
        '
        'chkShowDinner
        '
        Me.chkShowDinner.AutoSize = True
        Me.chkShowDinner.Checked = My.MySettings.Default.RTdinner
        Me.chkShowDinner.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RTdinner", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowDinner.ForeColor = System.Drawing.Color.Black
        Me.chkShowDinner.Location = New System.Drawing.Point(274, 18)
        Me.chkShowDinner.Name = "chkShowDinner"
        Me.chkShowDinner.Size = New System.Drawing.Size(66, 16)
        Me.chkShowDinner.TabIndex = 250
        Me.chkShowDinner.Text = "夕食あり"
        Me.chkShowDinner.UseVisualStyleBackColor = True
        '
        'chkShowMorning
        '
        Me.chkShowMorning.AutoSize = True
        Me.chkShowMorning.Checked = My.MySettings.Default.RTmorning
        Me.chkShowMorning.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RTmorning", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowMorning.ForeColor = System.Drawing.Color.Black
        Me.chkShowMorning.Location = New System.Drawing.Point(202, 18)
        Me.chkShowMorning.Name = "chkShowMorning"
        Me.chkShowMorning.Size = New System.Drawing.Size(66, 16)
        Me.chkShowMorning.TabIndex = 240
        Me.chkShowMorning.Text = "朝食あり"
        Me.chkShowMorning.UseVisualStyleBackColor = True
        '
        'chkShowPension
        '
        Me.chkShowPension.AutoSize = True
        Me.chkShowPension.Checked = My.MySettings.Default.RTpension
        Me.chkShowPension.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowPension.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RTpension", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowPension.ForeColor = System.Drawing.Color.Black
        Me.chkShowPension.Location = New System.Drawing.Point(128, 18)
        Me.chkShowPension.Name = "chkShowPension"
        Me.chkShowPension.Size = New System.Drawing.Size(68, 16)
        Me.chkShowPension.TabIndex = 106
        Me.chkShowPension.Text = "ペンション"
        Me.chkShowPension.UseVisualStyleBackColor = True
        '
        'chkShowRyokan
        '
        Me.chkShowRyokan.AutoSize = True
        Me.chkShowRyokan.Checked = My.MySettings.Default.RTryokan
        Me.chkShowRyokan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowRyokan.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RTryokan", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowRyokan.ForeColor = System.Drawing.Color.Black
        Me.chkShowRyokan.Location = New System.Drawing.Point(74, 18)
        Me.chkShowRyokan.Name = "chkShowRyokan"
        Me.chkShowRyokan.Size = New System.Drawing.Size(48, 16)
        Me.chkShowRyokan.TabIndex = 230
        Me.chkShowRyokan.Text = "旅館"
        Me.chkShowRyokan.UseVisualStyleBackColor = True
        '
        'chkShowHotel
        '
        Me.chkShowHotel.AutoSize = True
        Me.chkShowHotel.Checked = My.MySettings.Default.RThotel
        Me.chkShowHotel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowHotel.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RThotel", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkShowHotel.ForeColor = System.Drawing.Color.Black
        Me.chkShowHotel.Location = New System.Drawing.Point(15, 18)
        Me.chkShowHotel.Name = "chkShowHotel"
        Me.chkShowHotel.Size = New System.Drawing.Size(53, 16)
        Me.chkShowHotel.TabIndex = 220
        Me.chkShowHotel.Text = "ホテル"
        Me.chkShowHotel.UseVisualStyleBackColor = True
        '
        'btnCityCode
        '
        Me.btnCityCode.Image = CType(resources.GetObject("btnCityCode.Image"), System.Drawing.Image)
        Me.btnCityCode.Location = New System.Drawing.Point(482, 11)
        Me.btnCityCode.Name = "btnCityCode"
        Me.btnCityCode.Size = New System.Drawing.Size(25, 25)
        Me.btnCityCode.TabIndex = 21
        Me.btnCityCode.UseVisualStyleBackColor = True
        Me.btnCityCode.Visible = False
        '
        'dgvRTravel
        '
        Me.dgvRTravel.AllowUserToAddRows = False
        Me.dgvRTravel.AllowUserToDeleteRows = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvRTravel.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvRTravel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRTravel.BackgroundColor = System.Drawing.Color.White
        Me.dgvRTravel.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRTravel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvRTravel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRTravel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn3, Me.DataGridViewImageColumn3, Me.hotelNum, Me.DataGridViewTextBoxColumn4, Me.hotelNameBack, Me.roomName, Me.planName, Me.planDesc, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn12, Me.breakfast, Me.breakfastChoice, Me.dinner, Me.dinnerChoice, Me.stayDate, Me.RakuTravelPrice, Me.hotelAddress2, Me.hotelTelNum, Me.hotelFaxNum, Me.routeToHotel, Me.checkInTime, Me.checkOutTime, Me.hotelParking, Me.hotelType, Me.reseaveHotelNum, Me.DataGridViewLinkColumn12, Me.reserveURL, Me.rakutenPointRate, Me.hotelImgURL, Me.latitude, Me.longitude, Me.DataGridViewTextBoxColumn27})
        Me.dgvRTravel.ContextMenuStrip = Me.ctmItemList
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRTravel.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvRTravel.Location = New System.Drawing.Point(0, 48)
        Me.dgvRTravel.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvRTravel.Name = "dgvRTravel"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRTravel.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvRTravel.RowHeadersVisible = False
        Me.dgvRTravel.RowTemplate.Height = 21
        Me.dgvRTravel.Size = New System.Drawing.Size(528, 585)
        Me.dgvRTravel.TabIndex = 260
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.Frozen = True
        Me.DataGridViewCheckBoxColumn3.HeaderText = ""
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn3.Width = 25
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.Frozen = True
        Me.DataGridViewImageColumn3.HeaderText = "イメージ"
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.ReadOnly = True
        Me.DataGridViewImageColumn3.Width = 64
        '
        'hotelNum
        '
        Me.hotelNum.Frozen = True
        Me.hotelNum.HeaderText = "ホテル番号"
        Me.hotelNum.Name = "hotelNum"
        Me.hotelNum.ReadOnly = True
        Me.hotelNum.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "施設名"
        Me.DataGridViewTextBoxColumn4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewTextBoxColumn4.Width = 170
        '
        'hotelNameBack
        '
        Me.hotelNameBack.HeaderText = "施設名(裏用)"
        Me.hotelNameBack.Name = "hotelNameBack"
        Me.hotelNameBack.ReadOnly = True
        Me.hotelNameBack.Visible = False
        '
        'roomName
        '
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.roomName.DefaultCellStyle = DataGridViewCellStyle25
        Me.roomName.HeaderText = "ルーム名"
        Me.roomName.Name = "roomName"
        Me.roomName.ReadOnly = True
        Me.roomName.Visible = False
        Me.roomName.Width = 150
        '
        'planName
        '
        Me.planName.HeaderText = "プラン名"
        Me.planName.Name = "planName"
        Me.planName.ReadOnly = True
        Me.planName.Visible = False
        '
        'planDesc
        '
        Me.planDesc.HeaderText = "プラン内容"
        Me.planDesc.Name = "planDesc"
        Me.planDesc.ReadOnly = True
        Me.planDesc.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "施設特色"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 300
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "最寄駅"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn12.Width = 70
        '
        'breakfast
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.breakfast.DefaultCellStyle = DataGridViewCellStyle26
        Me.breakfast.HeaderText = "朝食"
        Me.breakfast.Name = "breakfast"
        Me.breakfast.ReadOnly = True
        Me.breakfast.Width = 52
        '
        'breakfastChoice
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.breakfastChoice.DefaultCellStyle = DataGridViewCellStyle27
        Me.breakfastChoice.HeaderText = "朝食選択"
        Me.breakfastChoice.Name = "breakfastChoice"
        Me.breakfastChoice.ReadOnly = True
        Me.breakfastChoice.Visible = False
        '
        'dinner
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dinner.DefaultCellStyle = DataGridViewCellStyle28
        Me.dinner.HeaderText = "夕食"
        Me.dinner.Name = "dinner"
        Me.dinner.ReadOnly = True
        Me.dinner.Width = 52
        '
        'dinnerChoice
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dinnerChoice.DefaultCellStyle = DataGridViewCellStyle29
        Me.dinnerChoice.HeaderText = "夕食選択"
        Me.dinnerChoice.Name = "dinnerChoice"
        Me.dinnerChoice.ReadOnly = True
        Me.dinnerChoice.Visible = False
        '
        'stayDate
        '
        Me.stayDate.HeaderText = "宿泊日"
        Me.stayDate.Name = "stayDate"
        Me.stayDate.ReadOnly = True
        Me.stayDate.Visible = False
        '
        'RakuTravelPrice
        '
        Me.RakuTravelPrice.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Red
        Me.RakuTravelPrice.DefaultCellStyle = DataGridViewCellStyle30
        Me.RakuTravelPrice.HeaderText = "宿泊料金"
        Me.RakuTravelPrice.Name = "RakuTravelPrice"
        Me.RakuTravelPrice.ReadOnly = True
        Me.RakuTravelPrice.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'hotelAddress2
        '
        Me.hotelAddress2.HeaderText = "住所"
        Me.hotelAddress2.Name = "hotelAddress2"
        Me.hotelAddress2.ReadOnly = True
        Me.hotelAddress2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.hotelAddress2.Visible = False
        Me.hotelAddress2.Width = 180
        '
        'hotelTelNum
        '
        Me.hotelTelNum.HeaderText = "施設電話番号"
        Me.hotelTelNum.Name = "hotelTelNum"
        Me.hotelTelNum.ReadOnly = True
        Me.hotelTelNum.Visible = False
        '
        'hotelFaxNum
        '
        Me.hotelFaxNum.HeaderText = "FAX番号"
        Me.hotelFaxNum.Name = "hotelFaxNum"
        Me.hotelFaxNum.ReadOnly = True
        Me.hotelFaxNum.Visible = False
        '
        'routeToHotel
        '
        Me.routeToHotel.HeaderText = "交通アクセス"
        Me.routeToHotel.Name = "routeToHotel"
        Me.routeToHotel.ReadOnly = True
        Me.routeToHotel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.routeToHotel.Visible = False
        Me.routeToHotel.Width = 200
        '
        'checkInTime
        '
        Me.checkInTime.HeaderText = "チェックイン"
        Me.checkInTime.Name = "checkInTime"
        Me.checkInTime.ReadOnly = True
        Me.checkInTime.Visible = False
        '
        'checkOutTime
        '
        Me.checkOutTime.HeaderText = "チェックアウト"
        Me.checkOutTime.Name = "checkOutTime"
        Me.checkOutTime.ReadOnly = True
        Me.checkOutTime.Visible = False
        '
        'hotelParking
        '
        Me.hotelParking.HeaderText = "駐車場情報"
        Me.hotelParking.Name = "hotelParking"
        Me.hotelParking.ReadOnly = True
        Me.hotelParking.Visible = False
        '
        'hotelType
        '
        Me.hotelType.HeaderText = "施設タイプ"
        Me.hotelType.Name = "hotelType"
        Me.hotelType.ReadOnly = True
        Me.hotelType.Visible = False
        '
        'reseaveHotelNum
        '
        Me.reseaveHotelNum.HeaderText = "宿泊予約センターTel"
        Me.reseaveHotelNum.Name = "reseaveHotelNum"
        Me.reseaveHotelNum.ReadOnly = True
        Me.reseaveHotelNum.Visible = False
        '
        'DataGridViewLinkColumn12
        '
        Me.DataGridViewLinkColumn12.HeaderText = "施設URL"
        Me.DataGridViewLinkColumn12.Name = "DataGridViewLinkColumn12"
        Me.DataGridViewLinkColumn12.ReadOnly = True
        Me.DataGridViewLinkColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn12.Visible = False
        Me.DataGridViewLinkColumn12.Width = 200
        '
        'reserveURL
        '
        Me.reserveURL.HeaderText = "予約URL"
        Me.reserveURL.Name = "reserveURL"
        Me.reserveURL.ReadOnly = True
        Me.reserveURL.Visible = False
        '
        'rakutenPointRate
        '
        Me.rakutenPointRate.HeaderText = "楽天ポイント付与率"
        Me.rakutenPointRate.Name = "rakutenPointRate"
        Me.rakutenPointRate.ReadOnly = True
        Me.rakutenPointRate.Visible = False
        '
        'hotelImgURL
        '
        Me.hotelImgURL.HeaderText = "施設画像URL"
        Me.hotelImgURL.Name = "hotelImgURL"
        Me.hotelImgURL.ReadOnly = True
        Me.hotelImgURL.Visible = False
        '
        'latitude
        '
        Me.latitude.HeaderText = "緯度"
        Me.latitude.Name = "latitude"
        Me.latitude.ReadOnly = True
        Me.latitude.Visible = False
        '
        'longitude
        '
        Me.longitude.HeaderText = "経度"
        Me.longitude.Name = "longitude"
        Me.longitude.ReadOnly = True
        Me.longitude.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "No"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 30
        '
        'btnRTravelMap
        '
        Me.btnRTravelMap.Image = CType(resources.GetObject("btnRTravelMap.Image"), System.Drawing.Image)
        Me.btnRTravelMap.Location = New System.Drawing.Point(200, 0)
        Me.btnRTravelMap.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRTravelMap.Name = "btnRTravelMap"
        Me.btnRTravelMap.Size = New System.Drawing.Size(100, 48)
        Me.btnRTravelMap.TabIndex = 300
        Me.btnRTravelMap.UseVisualStyleBackColor = True
        '
        'btnRTravelHotelInfo
        '
        Me.btnRTravelHotelInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRTravelHotelInfo.Image = CType(resources.GetObject("btnRTravelHotelInfo.Image"), System.Drawing.Image)
        Me.btnRTravelHotelInfo.Location = New System.Drawing.Point(100, 0)
        Me.btnRTravelHotelInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRTravelHotelInfo.Name = "btnRTravelHotelInfo"
        Me.btnRTravelHotelInfo.Size = New System.Drawing.Size(100, 48)
        Me.btnRTravelHotelInfo.TabIndex = 290
        Me.btnRTravelHotelInfo.UseVisualStyleBackColor = True
        '
        'BtnRTravelReserve
        '
        Me.BtnRTravelReserve.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BtnRTravelReserve.Image = CType(resources.GetObject("BtnRTravelReserve.Image"), System.Drawing.Image)
        Me.BtnRTravelReserve.Location = New System.Drawing.Point(0, 0)
        Me.BtnRTravelReserve.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnRTravelReserve.Name = "BtnRTravelReserve"
        Me.BtnRTravelReserve.Size = New System.Drawing.Size(100, 48)
        Me.BtnRTravelReserve.TabIndex = 280
        Me.BtnRTravelReserve.UseVisualStyleBackColor = True
        '
        'wbRakuTravel
        '
        Me.wbRakuTravel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbRakuTravel.IsWebBrowserContextMenuEnabled = False
        Me.wbRakuTravel.Location = New System.Drawing.Point(0, 48)
        Me.wbRakuTravel.Margin = New System.Windows.Forms.Padding(0)
        Me.wbRakuTravel.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbRakuTravel.Name = "wbRakuTravel"
        Me.wbRakuTravel.ScriptErrorsSuppressed = True
        Me.wbRakuTravel.Size = New System.Drawing.Size(300, 585)
        Me.wbRakuTravel.TabIndex = 270
        Me.wbRakuTravel.Url = New System.Uri("", System.UriKind.Relative)
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.cboxRTravelRoomNum)
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(6, 461)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(198, 47)
        Me.GroupBox7.TabIndex = 4000
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "利用部屋数"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(75, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 120
        Me.Label37.Text = "部屋"
        '
        'cboxRTravelRoomNum
        '
        Me.cboxRTravelRoomNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelRoomNum.FormattingEnabled = True
        Me.cboxRTravelRoomNum.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboxRTravelRoomNum.Location = New System.Drawing.Point(8, 18)
        Me.cboxRTravelRoomNum.Name = "cboxRTravelRoomNum"
    End Sub
End Class
