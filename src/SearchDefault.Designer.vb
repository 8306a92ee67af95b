<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchDefault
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchDefault))
        Me.DefaultSettingTab = New System.Windows.Forms.TabControl
        Me.tabRakuAmaSetting = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboxRakuSort = New System.Windows.Forms.ComboBox
        Me.cboxRakuHits = New System.Windows.Forms.ComboBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboxAmaCond = New System.Windows.Forms.ComboBox
        Me.cboxAmaItemCnt = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.tabRakuBooksSrch = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboxRBooksCnt = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboxRBooksSort = New System.Windows.Forms.ComboBox
        Me.cboxRBooksStock = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboxRBooksSize = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label40 = New System.Windows.Forms.Label
        Me.cboxRCDCnt = New System.Windows.Forms.ComboBox
        Me.cboxRCDStock = New System.Windows.Forms.ComboBox
        Me.cboxRCDSort = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label41 = New System.Windows.Forms.Label
        Me.cboxRDVDCnt = New System.Windows.Forms.ComboBox
        Me.cboxRDVDStock = New System.Windows.Forms.ComboBox
        Me.cboxRDVDSort = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label64 = New System.Windows.Forms.Label
        Me.cboxRGameCnt = New System.Windows.Forms.ComboBox
        Me.cboxRGameStock = New System.Windows.Forms.ComboBox
        Me.cboxRGameSort = New System.Windows.Forms.ComboBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label71 = New System.Windows.Forms.Label
        Me.cboxRSoftCnt = New System.Windows.Forms.ComboBox
        Me.cboxRSoftStock = New System.Windows.Forms.ComboBox
        Me.cboxRSoftSort = New System.Windows.Forms.ComboBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.imgListTabIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.tabRakuRankSetting = New System.Windows.Forms.TabPage
        Me.gboxRRankAgeSex = New System.Windows.Forms.GroupBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.cboxRRankSex = New System.Windows.Forms.ComboBox
        Me.cboxRRankAge = New System.Windows.Forms.ComboBox
        Me.gboxRRankType = New System.Windows.Forms.GroupBox
        Me.rbtnRRankAgeSex = New System.Windows.Forms.RadioButton
        Me.rbtnRRankGenre = New System.Windows.Forms.RadioButton
        Me.tabRakuTravelSetting = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.cboxRTravelMaxCharge = New System.Windows.Forms.ComboBox
        Me.cboxRTravelMinChg = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cboxRTravelRoomNum = New System.Windows.Forms.ComboBox
        Me.cboxRTravelRadius = New System.Windows.Forms.ComboBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DefaultSettingTab.SuspendLayout()
        Me.tabRakuAmaSetting.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tabRakuBooksSrch.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.tabRakuRankSetting.SuspendLayout()
        Me.gboxRRankAgeSex.SuspendLayout()
        Me.gboxRRankType.SuspendLayout()
        Me.tabRakuTravelSetting.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'DefaultSettingTab
        '
        Me.DefaultSettingTab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DefaultSettingTab.Controls.Add(Me.tabRakuAmaSetting)
        Me.DefaultSettingTab.Controls.Add(Me.TabPage1)
        Me.DefaultSettingTab.Controls.Add(Me.TabPage2)
        Me.DefaultSettingTab.Controls.Add(Me.tabRakuRankSetting)
        Me.DefaultSettingTab.Controls.Add(Me.tabRakuTravelSetting)
        Me.DefaultSettingTab.ImageList = Me.imgListTabIcon
        Me.DefaultSettingTab.Location = New System.Drawing.Point(11, 7)
        Me.DefaultSettingTab.Name = "DefaultSettingTab"
        Me.DefaultSettingTab.SelectedIndex = 0
        Me.DefaultSettingTab.Size = New System.Drawing.Size(447, 257)
        Me.DefaultSettingTab.TabIndex = 8
        '
        'tabRakuAmaSetting
        '
        Me.tabRakuAmaSetting.BackColor = System.Drawing.Color.White
        Me.tabRakuAmaSetting.Controls.Add(Me.Label5)
        Me.tabRakuAmaSetting.Controls.Add(Me.Label7)
        Me.tabRakuAmaSetting.Controls.Add(Me.cboxRakuSort)
        Me.tabRakuAmaSetting.Controls.Add(Me.cboxRakuHits)
        Me.tabRakuAmaSetting.ImageKey = "rakuten.png"
        Me.tabRakuAmaSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabRakuAmaSetting.Name = "tabRakuAmaSetting"
        Me.tabRakuAmaSetting.Padding = New System.Windows.Forms.Padding(10)
        Me.tabRakuAmaSetting.Size = New System.Drawing.Size(439, 230)
        Me.tabRakuAmaSetting.TabIndex = 1
        Me.tabRakuAmaSetting.Text = "楽天市場検索条件"
        Me.tabRakuAmaSetting.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "表示順序"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 12)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "取得件数/ページ :"
        '
        'cboxRakuSort
        '
        Me.cboxRakuSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRakuSort.FormattingEnabled = True
        Me.cboxRakuSort.Items.AddRange(New Object() {"楽天標準ソート順", "レビュー件数が少ない順", "レビュー件数が多い順", "価格が安い順", "価格が高い順", "商品更新日時が古い順", "商品更新日時が新しい順"})
        Me.cboxRakuSort.Location = New System.Drawing.Point(15, 25)
        Me.cboxRakuSort.Name = "cboxRakuSort"
        Me.cboxRakuSort.Size = New System.Drawing.Size(198, 20)
        Me.cboxRakuSort.TabIndex = 47
        '
        'cboxRakuHits
        '
        Me.cboxRakuHits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRakuHits.FormattingEnabled = True
        Me.cboxRakuHits.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRakuHits.Location = New System.Drawing.Point(113, 56)
        Me.cboxRakuHits.Name = "cboxRakuHits"
        Me.cboxRakuHits.Size = New System.Drawing.Size(100, 20)
        Me.cboxRakuHits.TabIndex = 48
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.cboxAmaCond)
        Me.TabPage1.Controls.Add(Me.cboxAmaItemCnt)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.ImageKey = "amazon.png"
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage1.Size = New System.Drawing.Size(439, 230)
        Me.TabPage1.TabIndex = 8
        Me.TabPage1.Text = "Amazon検索条件"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(13, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 12)
        Me.Label13.TabIndex = 152
        Me.Label13.Text = "商品の状態"
        '
        'cboxAmaCond
        '
        Me.cboxAmaCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAmaCond.FormattingEnabled = True
        Me.cboxAmaCond.Items.AddRange(New Object() {"全ての商品", "新品", "中古", "収集品", "修理品"})
        Me.cboxAmaCond.Location = New System.Drawing.Point(15, 25)
        Me.cboxAmaCond.Name = "cboxAmaCond"
        Me.cboxAmaCond.Size = New System.Drawing.Size(198, 20)
        Me.cboxAmaCond.TabIndex = 153
        Me.ToolTip1.SetToolTip(Me.cboxAmaCond, "検索する商品の状態を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「新品」「中古」「全て」から" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "選択できます。")
        '
        'cboxAmaItemCnt
        '
        Me.cboxAmaItemCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAmaItemCnt.FormattingEnabled = True
        Me.cboxAmaItemCnt.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.cboxAmaItemCnt.Location = New System.Drawing.Point(113, 56)
        Me.cboxAmaItemCnt.Name = "cboxAmaItemCnt"
        Me.cboxAmaItemCnt.Size = New System.Drawing.Size(100, 20)
        Me.cboxAmaItemCnt.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.cboxAmaItemCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(13, 59)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(95, 12)
        Me.Label53.TabIndex = 151
        Me.Label53.Text = "取得件数/ページ :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tabRakuBooksSrch)
        Me.TabPage2.ImageKey = "rbooks.png"
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(439, 230)
        Me.TabPage2.TabIndex = 9
        Me.TabPage2.Text = "楽天ブックス検索条件"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tabRakuBooksSrch
        '
        Me.tabRakuBooksSrch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage3)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage4)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage5)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage6)
        Me.tabRakuBooksSrch.Controls.Add(Me.TabPage7)
        Me.tabRakuBooksSrch.ImageList = Me.imgListTabIcon
        Me.tabRakuBooksSrch.Location = New System.Drawing.Point(3, 3)
        Me.tabRakuBooksSrch.Margin = New System.Windows.Forms.Padding(0)
        Me.tabRakuBooksSrch.Name = "tabRakuBooksSrch"
        Me.tabRakuBooksSrch.SelectedIndex = 0
        Me.tabRakuBooksSrch.Size = New System.Drawing.Size(230, 224)
        Me.tabRakuBooksSrch.TabIndex = 159
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.cboxRBooksCnt)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.cboxRBooksSort)
        Me.TabPage3.Controls.Add(Me.cboxRBooksStock)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.cboxRBooksSize)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.ImageKey = "book.png"
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(222, 197)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.ToolTipText = "楽天ブックス内の書籍検索を行います。"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(7, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 12)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "並び順"
        '
        'cboxRBooksCnt
        '
        Me.cboxRBooksCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksCnt.FormattingEnabled = True
        Me.cboxRBooksCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRBooksCnt.Location = New System.Drawing.Point(105, 126)
        Me.cboxRBooksCnt.Name = "cboxRBooksCnt"
        Me.cboxRBooksCnt.Size = New System.Drawing.Size(109, 20)
        Me.cboxRBooksCnt.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cboxRBooksCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "取得件数/ページ :"
        '
        'cboxRBooksSort
        '
        Me.cboxRBooksSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksSort.FormattingEnabled = True
        Me.cboxRBooksSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRBooksSort.Location = New System.Drawing.Point(9, 100)
        Me.cboxRBooksSort.Name = "cboxRBooksSort"
        Me.cboxRBooksSort.Size = New System.Drawing.Size(205, 20)
        Me.cboxRBooksSort.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.cboxRBooksSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRBooksStock
        '
        Me.cboxRBooksStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksStock.FormattingEnabled = True
        Me.cboxRBooksStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRBooksStock.Location = New System.Drawing.Point(9, 62)
        Me.cboxRBooksStock.Name = "cboxRBooksStock"
        Me.cboxRBooksStock.Size = New System.Drawing.Size(205, 20)
        Me.cboxRBooksStock.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cboxRBooksStock, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(7, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "在庫状況"
        '
        'cboxRBooksSize
        '
        Me.cboxRBooksSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRBooksSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRBooksSize.FormattingEnabled = True
        Me.cboxRBooksSize.Items.AddRange(New Object() {"全て", "単行本", "文庫", "新書", "全集・双書", "事・辞典", "図鑑", "絵本", "カセット,CDなど", "コミック", "ムックその他"})
        Me.cboxRBooksSize.Location = New System.Drawing.Point(9, 24)
        Me.cboxRBooksSize.Name = "cboxRBooksSize"
        Me.cboxRBooksSize.Size = New System.Drawing.Size(205, 20)
        Me.cboxRBooksSize.TabIndex = 148
        Me.ToolTip1.SetToolTip(Me.cboxRBooksSize, "検索対象から除外したいキーワードを指定します。")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 12)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "書籍のサイズ"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.cboxRCDCnt)
        Me.TabPage4.Controls.Add(Me.cboxRCDStock)
        Me.TabPage4.Controls.Add(Me.cboxRCDSort)
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.ImageKey = "disc.png"
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(222, 197)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.ToolTipText = "楽天ブックス内で販売されているCD検索を行います。"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(7, 47)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 12)
        Me.Label40.TabIndex = 149
        Me.Label40.Text = "並び順"
        '
        'cboxRCDCnt
        '
        Me.cboxRCDCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRCDCnt.FormattingEnabled = True
        Me.cboxRCDCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRCDCnt.Location = New System.Drawing.Point(105, 88)
        Me.cboxRCDCnt.Name = "cboxRCDCnt"
        Me.cboxRCDCnt.Size = New System.Drawing.Size(107, 20)
        Me.cboxRCDCnt.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cboxRCDCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'cboxRCDStock
        '
        Me.cboxRCDStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRCDStock.FormattingEnabled = True
        Me.cboxRCDStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRCDStock.Location = New System.Drawing.Point(9, 24)
        Me.cboxRCDStock.Name = "cboxRCDStock"
        Me.cboxRCDStock.Size = New System.Drawing.Size(203, 20)
        Me.cboxRCDStock.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cboxRCDStock, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRCDSort
        '
        Me.cboxRCDSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRCDSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRCDSort.FormattingEnabled = True
        Me.cboxRCDSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRCDSort.Location = New System.Drawing.Point(9, 62)
        Me.cboxRCDSort.Name = "cboxRCDSort"
        Me.cboxRCDSort.Size = New System.Drawing.Size(203, 20)
        Me.cboxRCDSort.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.cboxRCDSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(7, 91)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(95, 12)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "取得件数/ページ :"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(7, 9)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 12)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "在庫状況"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.cboxRDVDCnt)
        Me.TabPage5.Controls.Add(Me.cboxRDVDStock)
        Me.TabPage5.Controls.Add(Me.cboxRDVDSort)
        Me.TabPage5.Controls.Add(Me.Label60)
        Me.TabPage5.Controls.Add(Me.Label59)
        Me.TabPage5.ImageKey = "dvd.png"
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(222, 197)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.ToolTipText = "楽天ブックス内で販売されているDVD/Blu-ray検索を行います。"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(7, 47)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(39, 12)
        Me.Label41.TabIndex = 149
        Me.Label41.Text = "並び順"
        '
        'cboxRDVDCnt
        '
        Me.cboxRDVDCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRDVDCnt.FormattingEnabled = True
        Me.cboxRDVDCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRDVDCnt.Location = New System.Drawing.Point(105, 88)
        Me.cboxRDVDCnt.Name = "cboxRDVDCnt"
        Me.cboxRDVDCnt.Size = New System.Drawing.Size(107, 20)
        Me.cboxRDVDCnt.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cboxRDVDCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'cboxRDVDStock
        '
        Me.cboxRDVDStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRDVDStock.FormattingEnabled = True
        Me.cboxRDVDStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRDVDStock.Location = New System.Drawing.Point(9, 24)
        Me.cboxRDVDStock.Name = "cboxRDVDStock"
        Me.cboxRDVDStock.Size = New System.Drawing.Size(203, 20)
        Me.cboxRDVDStock.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cboxRDVDStock, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRDVDSort
        '
        Me.cboxRDVDSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRDVDSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRDVDSort.FormattingEnabled = True
        Me.cboxRDVDSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRDVDSort.Location = New System.Drawing.Point(9, 62)
        Me.cboxRDVDSort.Name = "cboxRDVDSort"
        Me.cboxRDVDSort.Size = New System.Drawing.Size(203, 20)
        Me.cboxRDVDSort.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.cboxRDVDSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(7, 91)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(95, 12)
        Me.Label60.TabIndex = 14
        Me.Label60.Text = "取得件数/ページ :"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(7, 9)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(53, 12)
        Me.Label59.TabIndex = 5
        Me.Label59.Text = "在庫状況"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label64)
        Me.TabPage6.Controls.Add(Me.cboxRGameCnt)
        Me.TabPage6.Controls.Add(Me.cboxRGameStock)
        Me.TabPage6.Controls.Add(Me.cboxRGameSort)
        Me.TabPage6.Controls.Add(Me.Label68)
        Me.TabPage6.Controls.Add(Me.Label67)
        Me.TabPage6.ImageKey = "controller.png"
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(222, 197)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.ToolTipText = "楽天ブックス内で販売されているゲーム検索を行います。"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(7, 47)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(39, 12)
        Me.Label64.TabIndex = 149
        Me.Label64.Text = "並び順"
        '
        'cboxRGameCnt
        '
        Me.cboxRGameCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRGameCnt.FormattingEnabled = True
        Me.cboxRGameCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRGameCnt.Location = New System.Drawing.Point(105, 88)
        Me.cboxRGameCnt.Name = "cboxRGameCnt"
        Me.cboxRGameCnt.Size = New System.Drawing.Size(107, 20)
        Me.cboxRGameCnt.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cboxRGameCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'cboxRGameStock
        '
        Me.cboxRGameStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRGameStock.FormattingEnabled = True
        Me.cboxRGameStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRGameStock.Location = New System.Drawing.Point(9, 24)
        Me.cboxRGameStock.Name = "cboxRGameStock"
        Me.cboxRGameStock.Size = New System.Drawing.Size(203, 20)
        Me.cboxRGameStock.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cboxRGameStock, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRGameSort
        '
        Me.cboxRGameSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRGameSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRGameSort.FormattingEnabled = True
        Me.cboxRGameSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRGameSort.Location = New System.Drawing.Point(9, 62)
        Me.cboxRGameSort.Name = "cboxRGameSort"
        Me.cboxRGameSort.Size = New System.Drawing.Size(203, 20)
        Me.cboxRGameSort.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.cboxRGameSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(7, 91)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(95, 12)
        Me.Label68.TabIndex = 14
        Me.Label68.Text = "取得件数/ページ :"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(7, 9)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(53, 12)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "在庫状況"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label71)
        Me.TabPage7.Controls.Add(Me.cboxRSoftCnt)
        Me.TabPage7.Controls.Add(Me.cboxRSoftStock)
        Me.TabPage7.Controls.Add(Me.cboxRSoftSort)
        Me.TabPage7.Controls.Add(Me.Label75)
        Me.TabPage7.Controls.Add(Me.Label74)
        Me.TabPage7.ImageKey = "application_form.png"
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(222, 197)
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.ToolTipText = "楽天ブックス内で販売されているソフトウェア検索を行います。"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(7, 47)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(39, 12)
        Me.Label71.TabIndex = 149
        Me.Label71.Text = "並び順"
        '
        'cboxRSoftCnt
        '
        Me.cboxRSoftCnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRSoftCnt.FormattingEnabled = True
        Me.cboxRSoftCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRSoftCnt.Location = New System.Drawing.Point(105, 88)
        Me.cboxRSoftCnt.Name = "cboxRSoftCnt"
        Me.cboxRSoftCnt.Size = New System.Drawing.Size(107, 20)
        Me.cboxRSoftCnt.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cboxRSoftCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'cboxRSoftStock
        '
        Me.cboxRSoftStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRSoftStock.FormattingEnabled = True
        Me.cboxRSoftStock.Items.AddRange(New Object() {"すべての商品", "在庫あり", "取り寄せ", "予約受付中"})
        Me.cboxRSoftStock.Location = New System.Drawing.Point(9, 24)
        Me.cboxRSoftStock.Name = "cboxRSoftStock"
        Me.cboxRSoftStock.Size = New System.Drawing.Size(203, 20)
        Me.cboxRSoftStock.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cboxRSoftStock, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'cboxRSoftSort
        '
        Me.cboxRSoftSort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboxRSoftSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRSoftSort.FormattingEnabled = True
        Me.cboxRSoftSort.Items.AddRange(New Object() {"標準", "売れてる順", "発売日(古い順)", "発売日(新しい順)", "価格(安い順)", "価格(高い順)", "感想の件数(少ない順)", "感想の件数(多い順)"})
        Me.cboxRSoftSort.Location = New System.Drawing.Point(9, 62)
        Me.cboxRSoftSort.Name = "cboxRSoftSort"
        Me.cboxRSoftSort.Size = New System.Drawing.Size(203, 20)
        Me.cboxRSoftSort.TabIndex = 150
        Me.ToolTip1.SetToolTip(Me.cboxRSoftSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(7, 91)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(95, 12)
        Me.Label75.TabIndex = 14
        Me.Label75.Text = "取得件数/ページ :"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(7, 9)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(53, 12)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "在庫状況"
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
        'tabRakuRankSetting
        '
        Me.tabRakuRankSetting.BackColor = System.Drawing.Color.White
        Me.tabRakuRankSetting.Controls.Add(Me.gboxRRankAgeSex)
        Me.tabRakuRankSetting.Controls.Add(Me.gboxRRankType)
        Me.tabRakuRankSetting.ImageKey = "crown.png"
        Me.tabRakuRankSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabRakuRankSetting.Name = "tabRakuRankSetting"
        Me.tabRakuRankSetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRakuRankSetting.Size = New System.Drawing.Size(439, 230)
        Me.tabRakuRankSetting.TabIndex = 6
        Me.tabRakuRankSetting.Text = "楽天ランキング市場調査条件"
        Me.tabRakuRankSetting.UseVisualStyleBackColor = True
        '
        'gboxRRankAgeSex
        '
        Me.gboxRRankAgeSex.Controls.Add(Me.Label91)
        Me.gboxRRankAgeSex.Controls.Add(Me.Label90)
        Me.gboxRRankAgeSex.Controls.Add(Me.cboxRRankSex)
        Me.gboxRRankAgeSex.Controls.Add(Me.cboxRRankAge)
        Me.gboxRRankAgeSex.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.gboxRRankAgeSex.Location = New System.Drawing.Point(6, 82)
        Me.gboxRRankAgeSex.Name = "gboxRRankAgeSex"
        Me.gboxRRankAgeSex.Size = New System.Drawing.Size(336, 69)
        Me.gboxRRankAgeSex.TabIndex = 72
        Me.gboxRRankAgeSex.TabStop = False
        Me.gboxRRankAgeSex.Text = "年代/性別選択"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.Black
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
        Me.cboxRRankSex.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cboxRRankSex, "性別で楽天ランキング市場の売れ筋商品を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "取得する場合に任意の性別を指定します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※年代と組み合わせることができます。")
        '
        'cboxRRankAge
        '
        Me.cboxRRankAge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRRankAge.FormattingEnabled = True
        Me.cboxRRankAge.Items.AddRange(New Object() {"指定なし", "10代", "20代", "30代", "40代", "50代以上"})
        Me.cboxRRankAge.Location = New System.Drawing.Point(8, 35)
        Me.cboxRRankAge.Name = "cboxRRankAge"
        Me.cboxRRankAge.Size = New System.Drawing.Size(80, 20)
        Me.cboxRRankAge.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cboxRRankAge, "年代で楽天ランキング市場の売れ筋商品を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "取得する場合に任意の年代を指定します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※性別と組み合わせることができます。")
        '
        'gboxRRankType
        '
        Me.gboxRRankType.Controls.Add(Me.rbtnRRankAgeSex)
        Me.gboxRRankType.Controls.Add(Me.rbtnRRankGenre)
        Me.gboxRRankType.Location = New System.Drawing.Point(6, 6)
        Me.gboxRRankType.Name = "gboxRRankType"
        Me.gboxRRankType.Size = New System.Drawing.Size(336, 70)
        Me.gboxRRankType.TabIndex = 60
        Me.gboxRRankType.TabStop = False
        Me.gboxRRankType.Text = "ランキング取得種別"
        '
        'rbtnRRankAgeSex
        '
        Me.rbtnRRankAgeSex.AutoSize = True
        Me.rbtnRRankAgeSex.Location = New System.Drawing.Point(180, 31)
        Me.rbtnRRankAgeSex.Name = "rbtnRRankAgeSex"
        Me.rbtnRRankAgeSex.Size = New System.Drawing.Size(111, 16)
        Me.rbtnRRankAgeSex.TabIndex = 1
        Me.rbtnRRankAgeSex.TabStop = True
        Me.rbtnRRankAgeSex.Text = "年代/性別で取得"
        Me.rbtnRRankAgeSex.UseVisualStyleBackColor = True
        '
        'rbtnRRankGenre
        '
        Me.rbtnRRankGenre.AutoSize = True
        Me.rbtnRRankGenre.Location = New System.Drawing.Point(24, 31)
        Me.rbtnRRankGenre.Name = "rbtnRRankGenre"
        Me.rbtnRRankGenre.Size = New System.Drawing.Size(118, 16)
        Me.rbtnRRankGenre.TabIndex = 0
        Me.rbtnRRankGenre.TabStop = True
        Me.rbtnRRankGenre.Text = "商品ジャンルで取得"
        Me.rbtnRRankGenre.UseVisualStyleBackColor = True
        '
        'tabRakuTravelSetting
        '
        Me.tabRakuTravelSetting.BackColor = System.Drawing.Color.White
        Me.tabRakuTravelSetting.Controls.Add(Me.GroupBox6)
        Me.tabRakuTravelSetting.Controls.Add(Me.Label96)
        Me.tabRakuTravelSetting.Controls.Add(Me.GroupBox7)
        Me.tabRakuTravelSetting.Controls.Add(Me.cboxRTravelRadius)
        Me.tabRakuTravelSetting.ImageKey = "rakutravel.png"
        Me.tabRakuTravelSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabRakuTravelSetting.Name = "tabRakuTravelSetting"
        Me.tabRakuTravelSetting.Padding = New System.Windows.Forms.Padding(10)
        Me.tabRakuTravelSetting.Size = New System.Drawing.Size(439, 230)
        Me.tabRakuTravelSetting.TabIndex = 7
        Me.tabRakuTravelSetting.Text = "楽天トラベル検索条件"
        Me.tabRakuTravelSetting.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.cboxRTravelMaxCharge)
        Me.GroupBox6.Controls.Add(Me.cboxRTravelMinChg)
        Me.GroupBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox6.Location = New System.Drawing.Point(13, 104)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(198, 47)
        Me.GroupBox6.TabIndex = 104
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "料金（1部屋1泊あたり）"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(176, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(17, 12)
        Me.Label46.TabIndex = 141
        Me.Label46.Text = "円"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(82, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(17, 12)
        Me.Label28.TabIndex = 102
        Me.Label28.Text = "～"
        '
        'cboxRTravelMaxCharge
        '
        Me.cboxRTravelMaxCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelMaxCharge.FormattingEnabled = True
        Me.cboxRTravelMaxCharge.Items.AddRange(New Object() {"制限なし", "5000", "6000", "7000", "8000", "9000", "10000", "12000", "14000", "16000", "18000", "20000", "30000", "40000", "50000", "100000"})
        Me.cboxRTravelMaxCharge.Location = New System.Drawing.Point(99, 18)
        Me.cboxRTravelMaxCharge.Name = "cboxRTravelMaxCharge"
        Me.cboxRTravelMaxCharge.Size = New System.Drawing.Size(75, 20)
        Me.cboxRTravelMaxCharge.TabIndex = 1
        '
        'cboxRTravelMinChg
        '
        Me.cboxRTravelMinChg.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelMinChg.FormattingEnabled = True
        Me.cboxRTravelMinChg.Items.AddRange(New Object() {"制限なし", "5000", "6000", "7000", "8000", "9000", "10000", "12000", "14000", "16000", "18000", "20000", "30000", "40000", "50000", "100000"})
        Me.cboxRTravelMinChg.Location = New System.Drawing.Point(6, 18)
        Me.cboxRTravelMinChg.Name = "cboxRTravelMinChg"
        Me.cboxRTravelMinChg.Size = New System.Drawing.Size(75, 20)
        Me.cboxRTravelMinChg.TabIndex = 0
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(13, 10)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(76, 12)
        Me.Label96.TabIndex = 36
        Me.Label96.Text = "検索半径(km)"
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.Label37)
        Me.GroupBox7.Controls.Add(Me.cboxRTravelRoomNum)
        Me.GroupBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox7.Location = New System.Drawing.Point(13, 51)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(198, 47)
        Me.GroupBox7.TabIndex = 103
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
        Me.cboxRTravelRoomNum.Size = New System.Drawing.Size(61, 20)
        Me.cboxRTravelRoomNum.TabIndex = 111
        '
        'cboxRTravelRadius
        '
        Me.cboxRTravelRadius.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRTravelRadius.FormattingEnabled = True
        Me.cboxRTravelRadius.Items.AddRange(New Object() {"0.2", "0.4", "0.6", "0.8", "1.0", "1.2", "1.4", "1.6", "1.8", "2.0", "2.2", "2.4", "2.6", "2.8", "3.0"})
        Me.cboxRTravelRadius.Location = New System.Drawing.Point(15, 25)
        Me.cboxRTravelRadius.Name = "cboxRTravelRadius"
        Me.cboxRTravelRadius.Size = New System.Drawing.Size(108, 20)
        Me.cboxRTravelRadius.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(378, 277)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 100
        Me.btnClose.Text = " 閉じる"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(292, 277)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.TabIndex = 90
        Me.btnSave.Text = " 保存"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        '
        'SearchDefault
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(470, 314)
        Me.Controls.Add(Me.DefaultSettingTab)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SearchDefault"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "アプリケーション標準設定"
        Me.DefaultSettingTab.ResumeLayout(False)
        Me.tabRakuAmaSetting.ResumeLayout(False)
        Me.tabRakuAmaSetting.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.tabRakuBooksSrch.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.tabRakuRankSetting.ResumeLayout(False)
        Me.gboxRRankAgeSex.ResumeLayout(False)
        Me.gboxRRankAgeSex.PerformLayout()
        Me.gboxRRankType.ResumeLayout(False)
        Me.gboxRRankType.PerformLayout()
        Me.tabRakuTravelSetting.ResumeLayout(False)
        Me.tabRakuTravelSetting.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultSettingTab As System.Windows.Forms.TabControl
    Friend WithEvents tabRakuAmaSetting As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboxRakuHits As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRakuSort As System.Windows.Forms.ComboBox
    Friend WithEvents tabRakuRankSetting As System.Windows.Forms.TabPage
    Friend WithEvents gboxRRankType As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnRRankAgeSex As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnRRankGenre As System.Windows.Forms.RadioButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents tabRakuTravelSetting As System.Windows.Forms.TabPage
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents cboxRTravelRadius As System.Windows.Forms.ComboBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents imgListTabIcon As System.Windows.Forms.ImageList
    Friend WithEvents cboxAmaItemCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents tabRakuBooksSrch As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboxRBooksSort As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRBooksSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboxRBooksStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRBooksCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cboxRCDSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cboxRCDStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRCDCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cboxRDVDSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cboxRDVDStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRDVDCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents cboxRGameSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents cboxRGameStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRGameCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents cboxRSoftSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents cboxRSoftStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRSoftCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cboxRTravelRoomNum As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cboxRTravelMaxCharge As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRTravelMinChg As System.Windows.Forms.ComboBox
    Friend WithEvents gboxRRankAgeSex As System.Windows.Forms.GroupBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents cboxRRankSex As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRRankAge As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboxAmaCond As System.Windows.Forms.ComboBox
End Class
