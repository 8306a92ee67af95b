Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeBooksRankingTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tvRakuGameGenreNode.Size = New System.Drawing.Size(180, 301)
        Me.tvRakuGameGenreNode.TabIndex = 10
        Me.GroupBox21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox21.Controls.Add(Me.cboxRGameLabel)
        Me.GroupBox21.Controls.Add(Me.Label63)
        Me.GroupBox21.Controls.Add(Me.Label64)
        Me.GroupBox21.Controls.Add(Me.cboxRGameSort)
        Me.GroupBox21.Controls.Add(Me.cboxRGameMakerCode)
        Me.GroupBox21.Controls.Add(Me.Label65)
        Me.GroupBox21.Controls.Add(Me.cboxRGameHard)
        Me.GroupBox21.Controls.Add(Me.cboxRGameTitle)
        Me.GroupBox21.Controls.Add(Me.Label66)
        Me.GroupBox21.Controls.Add(Me.Label67)
        Me.GroupBox21.Controls.Add(Me.cboxRGameStock)
        Me.GroupBox21.Controls.Add(Me.cboxRGameCnt)
        Me.GroupBox21.Controls.Add(Me.Label68)
        Me.GroupBox21.Controls.Add(Me.Label69)
        Me.GroupBox21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox21.Location = New System.Drawing.Point(3, 331)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(187, 279)
        Me.GroupBox21.TabIndex = 2000
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "商品検索条件"
        '
        'cboxRGameLabel
        '
        Me.cboxRGameLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameLabel.FormattingEnabled = True
        Me.cboxRGameLabel.Location = New System.Drawing.Point(6, 150)
        Me.cboxRGameLabel.Name = "cboxRGameLabel"
        Me.cboxRGameLabel.Size = New System.Drawing.Size(175, 20)
        Me.cboxRGameLabel.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboxRGameLabel, "発売元の業者名を指定して検索条件に追加します。")
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(4, 135)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 12)
        Me.Label63.TabIndex = 151
        Me.Label63.Text = "発売元名"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(4, 211)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(39, 12)
        Me.Label64.TabIndex = 149
        Me.Label64.Text = "並び順"
        '
        'cboxRGameSort
        '
        Me.cboxRGameSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRGameSort.FormattingEnabled = True
        Me.cboxRGameSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRGameSort.Location = New System.Drawing.Point(6, 226)
        Me.cboxRGameSort.Name = "cboxRGameSort"
        Me.cboxRGameSort.Size = New System.Drawing.Size(175, 20)
        Me.cboxRGameSort.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.cboxRGameSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRGameMakerCode
        '
        Me.cboxRGameMakerCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameMakerCode.FormattingEnabled = True
        Me.cboxRGameMakerCode.Location = New System.Drawing.Point(6, 112)
        Me.cboxRGameMakerCode.Name = "cboxRGameMakerCode"
        Me.cboxRGameMakerCode.Size = New System.Drawing.Size(175, 20)
        Me.cboxRGameMakerCode.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cboxRGameMakerCode, "メーカーの品番を指定して検索条件に追加します。")
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(4, 97)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(66, 12)
        Me.Label65.TabIndex = 145
        Me.Label65.Text = "メーカー品番"
        '
        'cboxRGameHard
        '
        Me.cboxRGameHard.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameHard.FormattingEnabled = True
        Me.cboxRGameHard.Location = New System.Drawing.Point(6, 74)
        Me.cboxRGameHard.Name = "cboxRGameHard"
        Me.cboxRGameHard.Size = New System.Drawing.Size(175, 20)
        Me.cboxRGameHard.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.cboxRGameHard, "対応機種名を指定して検索条件に追加します。")
        '
        'cboxRGameTitle
        '
        Me.cboxRGameTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameTitle.FormattingEnabled = True
        Me.cboxRGameTitle.Location = New System.Drawing.Point(6, 36)
        Me.cboxRGameTitle.Name = "cboxRGameTitle"
        Me.cboxRGameTitle.Size = New System.Drawing.Size(175, 20)
        Me.cboxRGameTitle.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cboxRGameTitle, "検索したいゲームのタイトルを指定します。")
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(4, 59)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(53, 12)
        Me.Label66.TabIndex = 13
        Me.Label66.Text = "対応機種"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(4, 173)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(53, 12)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "在庫状況"
        '
        'cboxRGameStock
        '
        Me.cboxRGameStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRGameStock.FormattingEnabled = True
        Me.cboxRGameStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRGameStock.Location = New System.Drawing.Point(6, 188)
        Me.cboxRGameStock.Name = "cboxRGameStock"
        Me.cboxRGameStock.Size = New System.Drawing.Size(175, 20)
        Me.cboxRGameStock.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.cboxRGameStock, "検索条件に在庫状況を追加できます。")
        '
        'cboxRGameCnt
        '
        Me.cboxRGameCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRGameCnt.FormattingEnabled = True
        Me.cboxRGameCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRGameCnt.Location = New System.Drawing.Point(102, 252)
        Me.cboxRGameCnt.Name = "cboxRGameCnt"
        Me.cboxRGameCnt.Size = New System.Drawing.Size(79, 20)
        Me.cboxRGameCnt.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.cboxRGameCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(4, 255)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(95, 12)
        Me.Label68.TabIndex = 14
        Me.Label68.Text = "取得件数/ページ :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(4, 21)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(70, 12)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "ゲームタイトル"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox23)
        Me.TabPage5.Controls.Add(Me.GroupBox24)
        Me.TabPage5.ImageKey = "application_form.png"
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(192, 613)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.ToolTipText = "楽天ブックス内で販売されているソフトウェア検索を行います。"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox23.Controls.Add(Me.tvRakuSoftGenreNode)
        Me.GroupBox23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox23.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(186, 319)
        Me.GroupBox23.TabIndex = 1000
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "楽天ソフトウェアジャンル"
        '
        'tvRakuSoftGenreNode
        '
        Me.tvRakuSoftGenreNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRakuSoftGenreNode.ImageIndex = 0
        Me.tvRakuSoftGenreNode.ImageList = Me.ImageList1
        Me.tvRakuSoftGenreNode.ItemHeight = 20
        Me.tvRakuSoftGenreNode.Location = New System.Drawing.Point(3, 15)
        Me.tvRakuSoftGenreNode.Name = "tvRakuSoftGenreNode"
        Me.tvRakuSoftGenreNode.SelectedImageIndex = 1
        Me.tvRakuSoftGenreNode.ShowNodeToolTips = True
        Me.tvRakuSoftGenreNode.Size = New System.Drawing.Size(180, 301)
        Me.tvRakuSoftGenreNode.TabIndex = 10
        '
        'GroupBox24
        '
        Me.GroupBox24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox24.Controls.Add(Me.cboxRSoftLabel)
        Me.GroupBox24.Controls.Add(Me.Label70)
        Me.GroupBox24.Controls.Add(Me.Label71)
        Me.GroupBox24.Controls.Add(Me.cboxRSoftSort)
        Me.GroupBox24.Controls.Add(Me.cboxRSoftMakerCode)
        Me.GroupBox24.Controls.Add(Me.Label72)
        Me.GroupBox24.Controls.Add(Me.cboxRSoftOS)
        Me.GroupBox24.Controls.Add(Me.cboxRSoftTitle)
        Me.GroupBox24.Controls.Add(Me.Label73)
        Me.GroupBox24.Controls.Add(Me.Label74)
        Me.GroupBox24.Controls.Add(Me.cboxRSoftStock)
        Me.GroupBox24.Controls.Add(Me.cboxRSoftCnt)
        Me.GroupBox24.Controls.Add(Me.Label75)
        Me.GroupBox24.Controls.Add(Me.Label76)
        Me.GroupBox24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox24.Location = New System.Drawing.Point(3, 331)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(187, 279)
        Me.GroupBox24.TabIndex = 2000
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "商品検索条件"
        '
        'cboxRSoftLabel
        '
        Me.cboxRSoftLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftLabel.FormattingEnabled = True
        Me.cboxRSoftLabel.Location = New System.Drawing.Point(6, 150)
        Me.cboxRSoftLabel.Name = "cboxRSoftLabel"
        Me.cboxRSoftLabel.Size = New System.Drawing.Size(175, 20)
        Me.cboxRSoftLabel.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboxRSoftLabel, "発売元の業者名を指定して検索条件に追加します。")
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(4, 135)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(53, 12)
        Me.Label70.TabIndex = 151
        Me.Label70.Text = "発売元名"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(4, 211)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(39, 12)
        Me.Label71.TabIndex = 149
        Me.Label71.Text = "並び順"
        '
        'cboxRSoftSort
        '
        Me.cboxRSoftSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRSoftSort.FormattingEnabled = True
        Me.cboxRSoftSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRSoftSort.Location = New System.Drawing.Point(6, 226)
        Me.cboxRSoftSort.Name = "cboxRSoftSort"
        Me.cboxRSoftSort.Size = New System.Drawing.Size(175, 20)
        Me.cboxRSoftSort.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.cboxRSoftSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRSoftMakerCode
        '
        Me.cboxRSoftMakerCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftMakerCode.FormattingEnabled = True
        Me.cboxRSoftMakerCode.Location = New System.Drawing.Point(6, 112)
        Me.cboxRSoftMakerCode.Name = "cboxRSoftMakerCode"
        Me.cboxRSoftMakerCode.Size = New System.Drawing.Size(175, 20)
        Me.cboxRSoftMakerCode.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cboxRSoftMakerCode, "メーカーの品番を指定して検索条件に追加します。")
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(4, 97)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(66, 12)
        Me.Label72.TabIndex = 145
        Me.Label72.Text = "メーカー品番"
        '
        'cboxRSoftOS
        '
        Me.cboxRSoftOS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftOS.FormattingEnabled = True
        Me.cboxRSoftOS.Location = New System.Drawing.Point(6, 74)
        Me.cboxRSoftOS.Name = "cboxRSoftOS"
        Me.cboxRSoftOS.Size = New System.Drawing.Size(175, 20)
        Me.cboxRSoftOS.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.cboxRSoftOS, "対応OSを指定して検索条件に追加します。")
        '
        'cboxRSoftTitle
        '
        Me.cboxRSoftTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftTitle.FormattingEnabled = True
        Me.cboxRSoftTitle.Location = New System.Drawing.Point(6, 36)
        Me.cboxRSoftTitle.Name = "cboxRSoftTitle"
        Me.cboxRSoftTitle.Size = New System.Drawing.Size(175, 20)
        Me.cboxRSoftTitle.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cboxRSoftTitle, "検索したいソフトウェアのタイトルを指定します。")
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(4, 59)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(44, 12)
        Me.Label73.TabIndex = 13
        Me.Label73.Text = "対応OS"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(4, 173)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(53, 12)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "在庫状況"
        '
        'cboxRSoftStock
        '
        Me.cboxRSoftStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRSoftStock.FormattingEnabled = True
        Me.cboxRSoftStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRSoftStock.Location = New System.Drawing.Point(6, 188)
        Me.cboxRSoftStock.Name = "cboxRSoftStock"
        Me.cboxRSoftStock.Size = New System.Drawing.Size(175, 20)
        Me.cboxRSoftStock.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.cboxRSoftStock, "検索条件に在庫状況を追加できます。")
        '
        'cboxRSoftCnt
        '
        Me.cboxRSoftCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRSoftCnt.FormattingEnabled = True
        Me.cboxRSoftCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRSoftCnt.Location = New System.Drawing.Point(102, 252)
        Me.cboxRSoftCnt.Name = "cboxRSoftCnt"
        Me.cboxRSoftCnt.Size = New System.Drawing.Size(79, 20)
        Me.cboxRSoftCnt.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.cboxRSoftCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(4, 255)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(95, 12)
        Me.Label75.TabIndex = 14
        Me.Label75.Text = "取得件数/ページ :"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(4, 21)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(90, 12)
        Me.Label76.TabIndex = 3
        Me.Label76.Text = "ソフトウェアタイトル"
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
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnRakuSoftGenreRefresh)
        Me.Panel3.Controls.Add(Me.btnRakuGameGenreRefresh)
        Me.Panel3.Controls.Add(Me.btnRakuDVDBDGenreRefresh)
        Me.Panel3.Controls.Add(Me.btnRakuCDGenreRefresh)
        Me.Panel3.Controls.Add(Me.btnRakuBooksGenreRefresh)
        Me.Panel3.Controls.Add(Me.cboxRBooksPageNum)
        Me.Panel3.Controls.Add(Me.btnAddMyListRBooks)
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.lblRBooksPageCount)
        Me.Panel3.Controls.Add(Me.btnRBooksSelectPageGo)
        Me.Panel3.Controls.Add(Me.lblRBooksCurrentPage)
        Me.Panel3.Controls.Add(Me.btnRBooksPrev)
        Me.Panel3.Controls.Add(Me.btnRBooksNext)
        Me.Panel3.Location = New System.Drawing.Point(206, 646)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(840, 30)
        Me.Panel3.TabIndex = 5000
        '
        'btnRakuSoftGenreRefresh
        '
        Me.btnRakuSoftGenreRefresh.Image = CType(resources.GetObject("btnRakuSoftGenreRefresh.Image"), System.Drawing.Image)
        Me.btnRakuSoftGenreRefresh.Location = New System.Drawing.Point(327, 4)
        Me.btnRakuSoftGenreRefresh.Name = "btnRakuSoftGenreRefresh"
        Me.btnRakuSoftGenreRefresh.Size = New System.Drawing.Size(25, 25)
        Me.btnRakuSoftGenreRefresh.TabIndex = 118
        Me.btnRakuSoftGenreRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRakuSoftGenreRefresh, "HyperBloggerが利用する楽天市場の商品ジャンルデータを、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最新の情報に更新します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※更新が完了するにはしばらく時間がかかります。")
        Me.btnRakuSoftGenreRefresh.UseVisualStyleBackColor = True
        Me.btnRakuSoftGenreRefresh.Visible = False
        '
        'btnRakuGameGenreRefresh
        '
        Me.btnRakuGameGenreRefresh.Image = CType(resources.GetObject("btnRakuGameGenreRefresh.Image"), System.Drawing.Image)
        Me.btnRakuGameGenreRefresh.Location = New System.Drawing.Point(296, 4)
        Me.btnRakuGameGenreRefresh.Name = "btnRakuGameGenreRefresh"
        Me.btnRakuGameGenreRefresh.Size = New System.Drawing.Size(25, 25)
        Me.btnRakuGameGenreRefresh.TabIndex = 117
        Me.btnRakuGameGenreRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRakuGameGenreRefresh, "HyperBloggerが利用する楽天市場の商品ジャンルデータを、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最新の情報に更新します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※更新が完了するにはしばらく時間がかかります。")
        Me.btnRakuGameGenreRefresh.UseVisualStyleBackColor = True
        Me.btnRakuGameGenreRefresh.Visible = False
        '
        'btnRakuDVDBDGenreRefresh
        '
        Me.btnRakuDVDBDGenreRefresh.Image = CType(resources.GetObject("btnRakuDVDBDGenreRefresh.Image"), System.Drawing.Image)
        Me.btnRakuDVDBDGenreRefresh.Location = New System.Drawing.Point(265, 4)
        Me.btnRakuDVDBDGenreRefresh.Name = "btnRakuDVDBDGenreRefresh"
        Me.btnRakuDVDBDGenreRefresh.Size = New System.Drawing.Size(25, 25)
        Me.btnRakuDVDBDGenreRefresh.TabIndex = 116
        Me.btnRakuDVDBDGenreRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRakuDVDBDGenreRefresh, "HyperBloggerが利用する楽天市場の商品ジャンルデータを、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最新の情報に更新します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※更新が完了するにはしばらく時間がかかります。")
        Me.btnRakuDVDBDGenreRefresh.UseVisualStyleBackColor = True
        Me.btnRakuDVDBDGenreRefresh.Visible = False
        '
        'btnRakuCDGenreRefresh
        '
        Me.btnRakuCDGenreRefresh.Image = CType(resources.GetObject("btnRakuCDGenreRefresh.Image"), System.Drawing.Image)
        Me.btnRakuCDGenreRefresh.Location = New System.Drawing.Point(234, 3)
        Me.btnRakuCDGenreRefresh.Name = "btnRakuCDGenreRefresh"
        Me.btnRakuCDGenreRefresh.Size = New System.Drawing.Size(25, 25)
        Me.btnRakuCDGenreRefresh.TabIndex = 115
        Me.btnRakuCDGenreRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRakuCDGenreRefresh, "HyperBloggerが利用する楽天市場の商品ジャンルデータを、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最新の情報に更新します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※更新が完了するにはしばらく時間がかかります。")
        Me.btnRakuCDGenreRefresh.UseVisualStyleBackColor = True
        Me.btnRakuCDGenreRefresh.Visible = False
        '
        'btnRakuBooksGenreRefresh
        '
        Me.btnRakuBooksGenreRefresh.Image = CType(resources.GetObject("btnRakuBooksGenreRefresh.Image"), System.Drawing.Image)
        Me.btnRakuBooksGenreRefresh.Location = New System.Drawing.Point(203, 3)
        Me.btnRakuBooksGenreRefresh.Name = "btnRakuBooksGenreRefresh"
        Me.btnRakuBooksGenreRefresh.Size = New System.Drawing.Size(25, 25)
        Me.btnRakuBooksGenreRefresh.TabIndex = 114
        Me.btnRakuBooksGenreRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRakuBooksGenreRefresh, "HyperBloggerが利用する楽天市場の商品ジャンルデータを、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最新の情報に更新します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※更新が完了するにはしばらく時間がかかります。")
        Me.btnRakuBooksGenreRefresh.UseVisualStyleBackColor = True
        Me.btnRakuBooksGenreRefresh.Visible = False
        '
        'cboxRBooksPageNum
        '
        Me.cboxRBooksPageNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksPageNum.FormattingEnabled = True
        Me.cboxRBooksPageNum.Location = New System.Drawing.Point(377, 5)
        Me.cboxRBooksPageNum.Name = "cboxRBooksPageNum"
        Me.cboxRBooksPageNum.Size = New System.Drawing.Size(56, 20)
        Me.cboxRBooksPageNum.TabIndex = 250
        '
        'btnAddMyListRBooks
        '
        Me.btnAddMyListRBooks.Image = CType(resources.GetObject("btnAddMyListRBooks.Image"), System.Drawing.Image)
        Me.btnAddMyListRBooks.Location = New System.Drawing.Point(137, 3)
        Me.btnAddMyListRBooks.Name = "btnAddMyListRBooks"
        Me.btnAddMyListRBooks.Size = New System.Drawing.Size(60, 25)
        Me.btnAddMyListRBooks.TabIndex = 270
        Me.btnAddMyListRBooks.Text = "追加"
        Me.btnAddMyListRBooks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddMyListRBooks.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAddMyListRBooks, "検索結果リストでチェックした商品を、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マイリスト(お気に入り)に追加します。")
        Me.btnAddMyListRBooks.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.Image = CType(resources.GetObject("Label47.Image"), System.Drawing.Image)
        Me.Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label47.Location = New System.Drawing.Point(3, 4)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(128, 23)
        Me.Label47.TabIndex = 108
        Me.Label47.Text = "した商品をマイリストへ"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRBooksPageCount
        '
        Me.lblRBooksPageCount.AutoSize = True
        Me.lblRBooksPageCount.Location = New System.Drawing.Point(439, 10)
        Me.lblRBooksPageCount.Name = "lblRBooksPageCount"
        Me.lblRBooksPageCount.Size = New System.Drawing.Size(65, 12)
        Me.lblRBooksPageCount.TabIndex = 104
        Me.lblRBooksPageCount.Text = "/総ページ数"
        '
        'btnRBooksSelectPageGo
        '
        Me.btnRBooksSelectPageGo.Image = CType(resources.GetObject("btnRBooksSelectPageGo.Image"), System.Drawing.Image)
        Me.btnRBooksSelectPageGo.Location = New System.Drawing.Point(535, 3)
        Me.btnRBooksSelectPageGo.Name = "btnRBooksSelectPageGo"
        Me.btnRBooksSelectPageGo.Size = New System.Drawing.Size(55, 25)
        Me.btnRBooksSelectPageGo.TabIndex = 260
        Me.btnRBooksSelectPageGo.Text = "移動"
        Me.btnRBooksSelectPageGo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRBooksSelectPageGo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRBooksSelectPageGo, "左のドロップダウン項目から選択した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検索結果のページに移動します。")
        Me.btnRBooksSelectPageGo.UseVisualStyleBackColor = True
        '
        'lblRBooksCurrentPage
        '
        Me.lblRBooksCurrentPage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblRBooksCurrentPage.AutoSize = True
        Me.lblRBooksCurrentPage.Location = New System.Drawing.Point(694, 10)
        Me.lblRBooksCurrentPage.Name = "lblRBooksCurrentPage"
        Me.lblRBooksCurrentPage.Size = New System.Drawing.Size(69, 12)
        Me.lblRBooksCurrentPage.TabIndex = 25
        Me.lblRBooksCurrentPage.Text = "現在のページ"
        '
        'btnRBooksPrev
        '
        Me.btnRBooksPrev.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRBooksPrev.Image = CType(resources.GetObject("btnRBooksPrev.Image"), System.Drawing.Image)
        Me.btnRBooksPrev.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRBooksPrev.Location = New System.Drawing.Point(633, 3)
        Me.btnRBooksPrev.Name = "btnRBooksPrev"
        Me.btnRBooksPrev.Size = New System.Drawing.Size(55, 25)
        Me.btnRBooksPrev.TabIndex = 240
        Me.btnRBooksPrev.Text = "前へ"
        Me.btnRBooksPrev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRBooksPrev, "直前の検索結果に戻ります。")
        Me.btnRBooksPrev.UseVisualStyleBackColor = True
        '
        'btnRBooksNext
        '
        Me.btnRBooksNext.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRBooksNext.Image = CType(resources.GetObject("btnRBooksNext.Image"), System.Drawing.Image)
        Me.btnRBooksNext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRBooksNext.Location = New System.Drawing.Point(782, 3)
        Me.btnRBooksNext.Name = "btnRBooksNext"
        Me.btnRBooksNext.Size = New System.Drawing.Size(55, 25)
        Me.btnRBooksNext.TabIndex = 230
        Me.btnRBooksNext.Text = "次へ"
        Me.btnRBooksNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRBooksNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnRBooksNext, "次の検索結果に進みます。")
        Me.btnRBooksNext.UseVisualStyleBackColor = True
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer6.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Location = New System.Drawing.Point(206, 6)
        Me.SplitContainer6.Name = "SplitContainer6"
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.GroupBox13)
        Me.SplitContainer6.Panel1.Controls.Add(Me.dgvRBooks)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer6.Panel2.Controls.Add(Me.btnRBooksBuy)
        Me.SplitContainer6.Panel2.Controls.Add(Me.wbRBooks)
        Me.SplitContainer6.Size = New System.Drawing.Size(840, 638)
        Me.SplitContainer6.SplitterDistance = 590
        Me.SplitContainer6.TabIndex = 4000
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.Label49)
        Me.GroupBox13.Controls.Add(Me.cboxShowRBooksLimited)
        Me.GroupBox13.Controls.Add(Me.chkShowRBooksPostage)
        Me.GroupBox13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox13.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(582, 42)
        Me.GroupBox13.TabIndex = 3000
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "絞込み表示"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(114, 19)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 12)
        Me.Label49.TabIndex = 111
        Me.Label49.Text = "商品タイプ :"
        '
        'cboxShowRBooksLimited
        '
        Me.cboxShowRBooksLimited.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxShowRBooksLimited.FormattingEnabled = True
        Me.cboxShowRBooksLimited.Items.AddRange(New Object() {"全ての商品", "通常商品", "限定商品", "期間限定商品", "予約限定商品", "数量限定商品"})
        Me.cboxShowRBooksLimited.Location = New System.Drawing.Point(179, 14)
        Me.cboxShowRBooksLimited.Name = "cboxShowRBooksLimited"
        Me.cboxShowRBooksLimited.Size = New System.Drawing.Size(120, 20)
        Me.cboxShowRBooksLimited.TabIndex = 210
        Me.ToolTip1.SetToolTip(Me.cboxShowRBooksLimited, "商品タイプを絞り込んで検索結果を表示します。")
        '
        'chkShowRBooksPostage
        '
        Me.chkShowRBooksPostage.AutoSize = True
        Me.chkShowRBooksPostage.ForeColor = System.Drawing.Color.Black
        Me.chkShowRBooksPostage.Location = New System.Drawing.Point(15, 18)
        Me.chkShowRBooksPostage.Name = "chkShowRBooksPostage"
        Me.chkShowRBooksPostage.Size = New System.Drawing.Size(93, 16)
        Me.chkShowRBooksPostage.TabIndex = 200
        Me.chkShowRBooksPostage.Text = "送料無料のみ"
        Me.ToolTip1.SetToolTip(Me.chkShowRBooksPostage, "検索結果から送料無料の商品のみを表示する際にチェックします。")
        Me.chkShowRBooksPostage.UseVisualStyleBackColor = True
        '
        'dgvRBooks
        '
        Me.dgvRBooks.AllowUserToAddRows = False
        Me.dgvRBooks.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvRBooks.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvRBooks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRBooks.BackgroundColor = System.Drawing.Color.White
        Me.dgvRBooks.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRBooks.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvRBooks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRBooks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn2, Me.DataGridViewImageColumn4, Me.DataGridViewLinkColumn3, Me.Column3, Me.Column6, Me.Column7, Me.Column8, Me.Column2, Me.Column12, Me.Column4, Me.DataGridViewTextBoxColumn7, Me.Column5, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.Column9, Me.DataGridViewTextBoxColumn9, Me.Column11, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn13, Me.Column10, Me.DataGridViewLinkColumn4, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26})
        Me.dgvRBooks.ContextMenuStrip = Me.ctmItemList
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRBooks.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgvRBooks.Location = New System.Drawing.Point(0, 48)
        Me.dgvRBooks.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvRBooks.Name = "dgvRBooks"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRBooks.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.dgvRBooks.RowHeadersVisible = False
        Me.dgvRBooks.RowTemplate.Height = 21
        Me.dgvRBooks.Size = New System.Drawing.Size(588, 588)
        Me.dgvRBooks.TabIndex = 220
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.Frozen = True
        Me.DataGridViewCheckBoxColumn2.HeaderText = ""
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn2.Width = 20
        '
        'DataGridViewImageColumn4
        '
        Me.DataGridViewImageColumn4.Frozen = True
        Me.DataGridViewImageColumn4.HeaderText = "商品画像"
        Me.DataGridViewImageColumn4.Name = "DataGridViewImageColumn4"
        Me.DataGridViewImageColumn4.ReadOnly = True
        Me.DataGridViewImageColumn4.Width = 70
        '
        'DataGridViewLinkColumn3
        '
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn3.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewLinkColumn3.Frozen = True
        Me.DataGridViewLinkColumn3.HeaderText = "タイトル"
        Me.DataGridViewLinkColumn3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DataGridViewLinkColumn3.Name = "DataGridViewLinkColumn3"
        Me.DataGridViewLinkColumn3.ReadOnly = True
        Me.DataGridViewLinkColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn3.Width = 150
        '
        'Column3
        '
        Me.Column3.HeaderText = "タイトル(カナ)"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        '
        'Column6
        '
        Me.Column6.HeaderText = "書籍サブタイトル"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        '
        'Column7
        '
        Me.Column7.HeaderText = "シリーズ名"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Visible = False
        '
        'Column8
        '
        Me.Column8.HeaderText = "多巻物収録内容"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        '
        'Column2
        '
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column2.HeaderText = "著者名"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 85
        '
        'Column12
        '
        Me.Column12.HeaderText = "著者名カナ"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Visible = False
        '
        'Column4
        '
        Me.Column4.HeaderText = "発売元/出版社"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "コード"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'Column5
        '
        Me.Column5.HeaderText = "書籍のサイズ"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "商品説明"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 450
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "レビュー数"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.OrangeRed
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn29.HeaderText = "平均"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 53
        '
        'Column9
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column9.HeaderText = "発売日"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 72
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn9.HeaderText = "価格"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.Width = 55
        '
        'Column11
        '
        Me.Column11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column11.HeaderText = "割引率"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn16.HeaderText = "在庫"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 72
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn13.HeaderText = "送料"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 72
        '
        'Column10
        '
        Me.Column10.HeaderText = "商品タイプ"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Visible = False
        '
        'DataGridViewLinkColumn4
        '
        Me.DataGridViewLinkColumn4.HeaderText = "URL"
        Me.DataGridViewLinkColumn4.Name = "DataGridViewLinkColumn4"
        Me.DataGridViewLinkColumn4.ReadOnly = True
        Me.DataGridViewLinkColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn4.Visible = False
        Me.DataGridViewLinkColumn4.Width = 200
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "No"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 30
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "画像(小)"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "画像(大)"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'btnRBooksBuy
        '
        Me.btnRBooksBuy.Image = CType(resources.GetObject("btnRBooksBuy.Image"), System.Drawing.Image)
        Me.btnRBooksBuy.Location = New System.Drawing.Point(0, 0)
        Me.btnRBooksBuy.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRBooksBuy.Name = "btnRBooksBuy"
        Me.btnRBooksBuy.Size = New System.Drawing.Size(244, 48)
        Me.btnRBooksBuy.TabIndex = 280
        Me.btnRBooksBuy.UseVisualStyleBackColor = True
        '
        'wbRBooks
        '
        Me.wbRBooks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbRBooks.IsWebBrowserContextMenuEnabled = False
        Me.wbRBooks.Location = New System.Drawing.Point(0, 48)
        Me.wbRBooks.Margin = New System.Windows.Forms.Padding(0)
        Me.wbRBooks.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbRBooks.Name = "wbRBooks"
        Me.wbRBooks.Size = New System.Drawing.Size(244, 588)
        Me.wbRBooks.TabIndex = 290
        '
        'btnRBooksSrch
        '
        Me.btnRBooksSrch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRBooksSrch.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRBooksSrch.Image = CType(resources.GetObject("btnRBooksSrch.Image"), System.Drawing.Image)
        Me.btnRBooksSrch.Location = New System.Drawing.Point(6, 650)
        Me.btnRBooksSrch.Name = "btnRBooksSrch"
        Me.btnRBooksSrch.Size = New System.Drawing.Size(194, 25)
        Me.btnRBooksSrch.TabIndex = 100
        Me.btnRBooksSrch.Text = "この条件で商品を検索"
        Me.btnRBooksSrch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRBooksSrch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRBooksSrch, "指定した条件に従って楽天市場内の商品を検索します。")
        Me.btnRBooksSrch.UseVisualStyleBackColor = True
        '
        'tabGetRakuRank
        '
        Me.tabGetRakuRank.BackColor = System.Drawing.Color.White
        Me.tabGetRakuRank.Controls.Add(Me.gboxRRankAgeSex)
        Me.tabGetRakuRank.Controls.Add(Me.GroupBox3)
        Me.tabGetRakuRank.Controls.Add(Me.SplitContainer2)
        Me.tabGetRakuRank.Controls.Add(Me.gboxRRankType)
        Me.tabGetRakuRank.Controls.Add(Me.btnRRankGet)
        Me.tabGetRakuRank.ImageIndex = 2
        Me.tabGetRakuRank.Location = New System.Drawing.Point(4, 24)
        Me.tabGetRakuRank.Name = "tabGetRakuRank"
        Me.tabGetRakuRank.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGetRakuRank.Size = New System.Drawing.Size(1052, 681)
        Me.tabGetRakuRank.TabIndex = 10
        Me.tabGetRakuRank.Text = "楽天ランキング市場"
        Me.ToolTip1.SetToolTip(Me.tabGetRakuRank, "楽天商品のランキングを検索できます。")
        Me.tabGetRakuRank.UseVisualStyleBackColor = True
        '
        'gboxRRankAgeSex
        '
        Me.gboxRRankAgeSex.Controls.Add(Me.Label91)
        Me.gboxRRankAgeSex.Controls.Add(Me.Label90)
        Me.gboxRRankAgeSex.Controls.Add(Me.cboxRRankSex)
        Me.gboxRRankAgeSex.Controls.Add(Me.cboxRRankAge)
        Me.gboxRRankAgeSex.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gboxRRankAgeSex.Location = New System.Drawing.Point(6, 57)
        Me.gboxRRankAgeSex.Name = "gboxRRankAgeSex"
        Me.gboxRRankAgeSex.Size = New System.Drawing.Size(198, 69)
        Me.gboxRRankAgeSex.TabIndex = 2000
        Me.gboxRRankAgeSex.TabStop = False
        Me.gboxRRankAgeSex.Text = "年代/性別選択"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
