Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRakutenAmazonTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAffiliList.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAffiliList.Location = New System.Drawing.Point(0, 48)
        Me.dgvAffiliList.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvAffiliList.Name = "dgvAffiliList"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAffiliList.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAffiliList.RowHeadersVisible = False
        Me.dgvAffiliList.RowTemplate.Height = 21
        Me.dgvAffiliList.Size = New System.Drawing.Size(546, 589)
        Me.dgvAffiliList.TabIndex = 160
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = ""
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 20
        '
        'Image
        '
        Me.Image.HeaderText = "商品画像"
        Me.Image.Name = "Image"
        Me.Image.ReadOnly = True
        Me.Image.Width = 70
        '
        'title
        '
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.title.DefaultCellStyle = DataGridViewCellStyle10
        Me.title.HeaderText = "タイトル"
        Me.title.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.title.Name = "title"
        Me.title.ReadOnly = True
        Me.title.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.title.Width = 200
        '
        'rakuItemCode
        '
        Me.rakuItemCode.HeaderText = "商品コード"
        Me.rakuItemCode.Name = "rakuItemCode"
        Me.rakuItemCode.ReadOnly = True
        Me.rakuItemCode.Visible = False
        '
        'Description
        '
        Me.Description.HeaderText = "商品説明"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Description.Visible = False
        Me.Description.Width = 450
        '
        'RevAve
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.OrangeRed
        Me.RevAve.DefaultCellStyle = DataGridViewCellStyle11
        Me.RevAve.HeaderText = "平均"
        Me.RevAve.Name = "RevAve"
        Me.RevAve.ReadOnly = True
        Me.RevAve.Width = 54
        '
        'RevCount
        '
        Me.RevCount.HeaderText = "レビュー数"
        Me.RevCount.Name = "RevCount"
        Me.RevCount.Visible = False
        '
        'price
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Red
        Me.price.DefaultCellStyle = DataGridViewCellStyle12
        Me.price.HeaderText = "価格"
        Me.price.Name = "price"
        Me.price.ReadOnly = True
        Me.price.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.price.Width = 65
        '
        'Tax
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Tax.DefaultCellStyle = DataGridViewCellStyle13
        Me.Tax.HeaderText = "税"
        Me.Tax.Name = "Tax"
        Me.Tax.ReadOnly = True
        Me.Tax.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tax.Visible = False
        Me.Tax.Width = 52
        '
        'Postage
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Postage.DefaultCellStyle = DataGridViewCellStyle14
        Me.Postage.HeaderText = "送料"
        Me.Postage.Name = "Postage"
        Me.Postage.ReadOnly = True
        Me.Postage.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Postage.Width = 52
        '
        'stock
        '
        Me.stock.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.stock.DefaultCellStyle = DataGridViewCellStyle15
        Me.stock.HeaderText = "在庫"
        Me.stock.Name = "stock"
        Me.stock.ReadOnly = True
        Me.stock.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.stock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Url
        '
        Me.Url.HeaderText = "URL"
        Me.Url.Name = "Url"
        Me.Url.ReadOnly = True
        Me.Url.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Url.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Url.Visible = False
        Me.Url.Width = 200
        '
        'ItemNum
        '
        Me.ItemNum.HeaderText = "No"
        Me.ItemNum.Name = "ItemNum"
        Me.ItemNum.Visible = False
        Me.ItemNum.Width = 30
        '
        'startTime1
        '
        Me.startTime1.HeaderText = "販売開始時刻"
        Me.startTime1.Name = "startTime1"
        Me.startTime1.ReadOnly = True
        Me.startTime1.Visible = False
        '
        'endTime1
        '
        Me.endTime1.HeaderText = "販売終了時刻"
        Me.endTime1.Name = "endTime1"
        Me.endTime1.ReadOnly = True
        Me.endTime1.Visible = False
        '
        'Publisher
        '
        Me.Publisher.HeaderText = "ショップ名"
        Me.Publisher.Name = "Publisher"
        Me.Publisher.Visible = False
        '
        'shopCode
        '
        Me.shopCode.HeaderText = "ショップコード"
        Me.shopCode.Name = "shopCode"
        Me.shopCode.ReadOnly = True
        Me.shopCode.Visible = False
        '
        'ShopURL
        '
        Me.ShopURL.HeaderText = "ショップURL"
        Me.ShopURL.Name = "ShopURL"
        Me.ShopURL.Visible = False
        '
        'Credit
        '
        Me.Credit.HeaderText = "クレカ"
        Me.Credit.Name = "Credit"
        Me.Credit.Visible = False
        '
        'ImageS
        '
        Me.ImageS.HeaderText = "画像(小)"
        Me.ImageS.Name = "ImageS"
        Me.ImageS.Visible = False
        '
        'ImageL
        '
        Me.ImageL.HeaderText = "画像(大)"
        Me.ImageL.Name = "ImageL"
        Me.ImageL.Visible = False
        '
        'rakutenAvailability
        '
        Me.rakutenAvailability.HeaderText = "販売可能フラグ"
        Me.rakutenAvailability.Name = "rakutenAvailability"
        Me.rakutenAvailability.ReadOnly = True
        Me.rakutenAvailability.Visible = False
        '
        'ctmAffiliList
        '
        Me.ctmItemList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctmItemDetailShow, Me.ToolStripSeparator1, Me.ctmItemChk, Me.ctmItemChkAll, Me.ctmItemUnChkAll, Me.ToolStripSeparator7, Me.ctmItemAddMyList, Me.ToolStripSeparator5, Me.ctmItemDel, Me.ctmItemChkedDel, Me.ToolStripSeparator6, Me.ctmItemCopyToClpcd})
        Me.ctmItemList.Name = "ctmAffiliList"
        Me.ctmItemList.Size = New System.Drawing.Size(305, 204)
        '
        'ctmItemDetailShow
        '
        Me.ctmItemDetailShow.Image = CType(resources.GetObject("ctmItemDetailShow.Image"), System.Drawing.Image)
        Me.ctmItemDetailShow.Name = "ctmItemDetailShow"
        Me.ctmItemDetailShow.Size = New System.Drawing.Size(304, 22)
        Me.ctmItemDetailShow.Text = "このアイテムの詳細を確認"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(301, 6)
        '
        'ctmItemChk
        '
        Me.ctmItemChk.Image = CType(resources.GetObject("ctmItemChk.Image"), System.Drawing.Image)
        Me.ctmItemChk.Name = "ctmItemChk"
        Me.ctmItemChk.Size = New System.Drawing.Size(304, 22)
        Me.ctmItemChk.Text = "選択アイテムをチェック/解除"
        '
        'ctmItemChkAll
        '
        Me.ctmItemChkAll.Image = CType(resources.GetObject("ctmItemChkAll.Image"), System.Drawing.Image)
        Me.ctmItemChkAll.Name = "ctmItemChkAll"
        Me.ctmItemChkAll.Size = New System.Drawing.Size(304, 22)
        Me.ctmItemChkAll.Text = "全アイテムをチェック"
        '
        'ctmItemUnChkAll
        '
        Me.ctmItemUnChkAll.Image = CType(resources.GetObject("ctmItemUnChkAll.Image"), System.Drawing.Image)
        Me.ctmItemUnChkAll.Name = "ctmItemUnChkAll"
        Me.ctmItemUnChkAll.Size = New System.Drawing.Size(304, 22)
        Me.ctmItemUnChkAll.Text = "全アイテムのチェックを解除"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(301, 6)
        '
        'ctmItemAddMyList
        '
        Me.ctmItemAddMyList.Image = CType(resources.GetObject("ctmItemAddMyList.Image"), System.Drawing.Image)
        Me.ctmItemAddMyList.Name = "ctmItemAddMyList"
        Me.ctmItemAddMyList.Size = New System.Drawing.Size(304, 22)
        Me.ctmItemAddMyList.Text = "チェックしたアイテムをマイリストに追加"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(301, 6)
        '
        'ctmItemDel
        '
        Me.ctmItemDel.Image = CType(resources.GetObject("ctmItemDel.Image"), System.Drawing.Image)
        Me.ctmItemDel.Name = "ctmItemDel"
        Me.ctmItemDel.Size = New System.Drawing.Size(304, 22)
        Me.ctmItemDel.Text = "このアイテムをリストから削除"
        '
        'ctmItemChkedDel
        '
        Me.ctmItemChkedDel.Image = CType(resources.GetObject("ctmItemChkedDel.Image"), System.Drawing.Image)
        Me.ctmItemChkedDel.Name = "ctmItemChkedDel"
        Me.ctmItemChkedDel.Size = New System.Drawing.Size(304, 22)
        Me.ctmItemChkedDel.Text = "チェックしたアイテムをリストから削除"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(301, 6)
        '
        'ctmItemCopyToClpcd
        '
        Me.ctmItemCopyToClpcd.Image = CType(resources.GetObject("ctmItemCopyToClpcd.Image"), System.Drawing.Image)
        Me.ctmItemCopyToClpcd.Name = "ctmItemCopyToClpcd"
        Me.ctmItemCopyToClpcd.Size = New System.Drawing.Size(304, 22)
        Me.ctmItemCopyToClpcd.Text = "テキストをクリップボードにコピー"
        '
        'btnRakutenBuy
        '
        Me.btnRakutenBuy.Enabled = False
        Me.btnRakutenBuy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRakutenBuy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.btnRakutenBuy.Image = CType(resources.GetObject("btnRakutenBuy.Image"), System.Drawing.Image)
        Me.btnRakutenBuy.Location = New System.Drawing.Point(0, 0)
        Me.btnRakutenBuy.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRakutenBuy.Name = "btnRakutenBuy"
        Me.btnRakutenBuy.Size = New System.Drawing.Size(286, 48)
        Me.btnRakutenBuy.TabIndex = 220
        Me.btnRakutenBuy.UseVisualStyleBackColor = True
        '
        'wbRakuten
        '
        Me.wbRakuten.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbRakuten.IsWebBrowserContextMenuEnabled = False
        Me.wbRakuten.Location = New System.Drawing.Point(0, 48)
        Me.wbRakuten.Margin = New System.Windows.Forms.Padding(0)
        Me.wbRakuten.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbRakuten.Name = "wbRakuten"
        Me.wbRakuten.ScriptErrorsSuppressed = True
        Me.wbRakuten.Size = New System.Drawing.Size(286, 588)
        Me.wbRakuten.TabIndex = 230
        Me.wbRakuten.Url = New System.Uri("http://freeware.example/Rakux2Shoppy/", System.UriKind.Absolute)
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cboxRakuPageNum)
        Me.Panel1.Controls.Add(Me.btnAddMyListRaku)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lblRakuPageCount)
        Me.Panel1.Controls.Add(Me.btnRakuSelectPageGo)
        Me.Panel1.Controls.Add(Me.lblRakuCurrentPage)
        Me.Panel1.Controls.Add(Me.btnRakuPrev)
        Me.Panel1.Controls.Add(Me.btnRakuNext)
        Me.Panel1.Location = New System.Drawing.Point(206, 646)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(840, 30)
        Me.Panel1.TabIndex = 4000
        '
        'cboxRakuPageNum
        '
        Me.cboxRakuPageNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRakuPageNum.FormattingEnabled = True
        Me.cboxRakuPageNum.Location = New System.Drawing.Point(377, 5)
        Me.cboxRakuPageNum.Name = "cboxRakuPageNum"
        Me.cboxRakuPageNum.Size = New System.Drawing.Size(56, 20)
        Me.cboxRakuPageNum.TabIndex = 190
        '
        'btnAddMyListRaku
        '
        Me.btnAddMyListRaku.Image = CType(resources.GetObject("btnAddMyListRaku.Image"), System.Drawing.Image)
        Me.btnAddMyListRaku.Location = New System.Drawing.Point(137, 3)
        Me.btnAddMyListRaku.Name = "btnAddMyListRaku"
        Me.btnAddMyListRaku.Size = New System.Drawing.Size(60, 25)
        Me.btnAddMyListRaku.TabIndex = 210
        Me.btnAddMyListRaku.Text = "追加"
        Me.btnAddMyListRaku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddMyListRaku.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAddMyListRaku, "検索結果リストでチェックした商品を、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マイリスト(お気に入り)に追加します。")
        Me.btnAddMyListRaku.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(3, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 23)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "した商品をマイリストへ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRakuPageCount
        '
        Me.lblRakuPageCount.AutoSize = True
        Me.lblRakuPageCount.Location = New System.Drawing.Point(439, 10)
        Me.lblRakuPageCount.Name = "lblRakuPageCount"
        Me.lblRakuPageCount.Size = New System.Drawing.Size(65, 12)
        Me.lblRakuPageCount.TabIndex = 104
        Me.lblRakuPageCount.Text = "/総ページ数"
        '
        'btnRakuSelectPageGo
        '
        Me.btnRakuSelectPageGo.Image = CType(resources.GetObject("btnRakuSelectPageGo.Image"), System.Drawing.Image)
        Me.btnRakuSelectPageGo.Location = New System.Drawing.Point(535, 3)
        Me.btnRakuSelectPageGo.Name = "btnRakuSelectPageGo"
        Me.btnRakuSelectPageGo.Size = New System.Drawing.Size(55, 25)
        Me.btnRakuSelectPageGo.TabIndex = 200
        Me.btnRakuSelectPageGo.Text = "移動"
        Me.btnRakuSelectPageGo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRakuSelectPageGo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRakuSelectPageGo, "左のドロップダウン項目から選択した" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検索結果のページに移動します。")
        Me.btnRakuSelectPageGo.UseVisualStyleBackColor = True
        '
        'lblRakuCurrentPage
        '
        Me.lblRakuCurrentPage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblRakuCurrentPage.AutoSize = True
        Me.lblRakuCurrentPage.Location = New System.Drawing.Point(694, 10)
        Me.lblRakuCurrentPage.Name = "lblRakuCurrentPage"
        Me.lblRakuCurrentPage.Size = New System.Drawing.Size(69, 12)
        Me.lblRakuCurrentPage.TabIndex = 25
        Me.lblRakuCurrentPage.Text = "現在のページ"
        '
        'btnRakuPrev
        '
        Me.btnRakuPrev.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRakuPrev.Image = CType(resources.GetObject("btnRakuPrev.Image"), System.Drawing.Image)
        Me.btnRakuPrev.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRakuPrev.Location = New System.Drawing.Point(633, 3)
        Me.btnRakuPrev.Name = "btnRakuPrev"
        Me.btnRakuPrev.Size = New System.Drawing.Size(55, 25)
        Me.btnRakuPrev.TabIndex = 180
        Me.btnRakuPrev.Text = "前へ"
        Me.btnRakuPrev.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnRakuPrev, "直前の検索結果に戻ります。")
        Me.btnRakuPrev.UseVisualStyleBackColor = True
        '
        'btnRakuNext
        '
        Me.btnRakuNext.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRakuNext.Image = CType(resources.GetObject("btnRakuNext.Image"), System.Drawing.Image)
        Me.btnRakuNext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRakuNext.Location = New System.Drawing.Point(782, 3)
        Me.btnRakuNext.Name = "btnRakuNext"
        Me.btnRakuNext.Size = New System.Drawing.Size(55, 25)
        Me.btnRakuNext.TabIndex = 170
        Me.btnRakuNext.Text = "次へ"
        Me.btnRakuNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRakuNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnRakuNext, "次の検索結果に進みます。")
        Me.btnRakuNext.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cboxRakuNgKw)
        Me.GroupBox1.Controls.Add(Me.cboxRakuKw)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.rbtnRSrchNallow)
        Me.GroupBox1.Controls.Add(Me.rbtnRSrchWide)
        Me.GroupBox1.Controls.Add(Me.chkRakuSrchOr)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.tboxHighPrice)
        Me.GroupBox1.Controls.Add(Me.cboxRakuSort)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cboxRakuItemCnt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.tboxLowPrice)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 395)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 249)
        Me.GroupBox1.TabIndex = 2000
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "商品検索条件"
        '
        'cboxRakuNgKw
        '
        Me.cboxRakuNgKw.FormattingEnabled = True
        Me.cboxRakuNgKw.Location = New System.Drawing.Point(6, 93)
        Me.cboxRakuNgKw.Name = "cboxRakuNgKw"
        Me.cboxRakuNgKw.Size = New System.Drawing.Size(182, 20)
        Me.cboxRakuNgKw.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.cboxRakuNgKw, "検索対象から除外したいキーワードを指定します。")
        '
        'cboxRakuKw
        '
        Me.cboxRakuKw.FormattingEnabled = True
        Me.cboxRakuKw.Location = New System.Drawing.Point(6, 36)
        Me.cboxRakuKw.Name = "cboxRakuKw"
        Me.cboxRakuKw.Size = New System.Drawing.Size(182, 20)
        Me.cboxRakuKw.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cboxRakuKw, "検索したい商品のキーワードを指定します。")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(4, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 12)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "検索範囲 :"
        '
        'rbtnRSrchNallow
        '
        Me.rbtnRSrchNallow.AutoSize = True
        Me.rbtnRSrchNallow.ForeColor = System.Drawing.Color.Black
        Me.rbtnRSrchNallow.Location = New System.Drawing.Point(135, 198)
        Me.rbtnRSrchNallow.Name = "rbtnRSrchNallow"
        Me.rbtnRSrchNallow.Size = New System.Drawing.Size(45, 16)
        Me.rbtnRSrchNallow.TabIndex = 90
        Me.rbtnRSrchNallow.Text = "狭い"
        Me.ToolTip1.SetToolTip(Me.rbtnRSrchNallow, "検索ヒット数が多すぎる場合など、より検索範囲を限定して" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "商品を絞り込んで検索したい場合に選択します。")
        Me.rbtnRSrchNallow.UseVisualStyleBackColor = True
        '
        'rbtnRSrchWide
        '
        Me.rbtnRSrchWide.AutoSize = True
        Me.rbtnRSrchWide.Checked = True
        Me.rbtnRSrchWide.ForeColor = System.Drawing.Color.Black
        Me.rbtnRSrchWide.Location = New System.Drawing.Point(69, 198)
        Me.rbtnRSrchWide.Name = "rbtnRSrchWide"
        Me.rbtnRSrchWide.Size = New System.Drawing.Size(45, 16)
        Me.rbtnRSrchWide.TabIndex = 80
        Me.rbtnRSrchWide.TabStop = True
        Me.rbtnRSrchWide.Text = "広い"
        Me.ToolTip1.SetToolTip(Me.rbtnRSrchWide, "商品数が少ない場合など、より広範囲な条件で商品を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "検索する場合に選択します。")
        Me.rbtnRSrchWide.UseVisualStyleBackColor = True
        '
        'chkRakuSrchOr
        '
        Me.chkRakuSrchOr.AutoSize = True
        Me.chkRakuSrchOr.ForeColor = System.Drawing.Color.Black
        Me.chkRakuSrchOr.Location = New System.Drawing.Point(65, 59)
        Me.chkRakuSrchOr.Name = "chkRakuSrchOr"
        Me.chkRakuSrchOr.Size = New System.Drawing.Size(120, 16)
        Me.chkRakuSrchOr.TabIndex = 30
        Me.chkRakuSrchOr.Text = "いずれかを含む(OR)"
        Me.ToolTip1.SetToolTip(Me.chkRakuSrchOr, "指定した複数のキーワードのいずれかを含む商品を検索対象とします。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "通常は、指定した全てのキーワードを含む商品のみが対象となります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※複数の" & _
                "キーワードを指定する場合は、半角スペースで区切る必要があります。")
        Me.chkRakuSrchOr.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(4, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "除外キーワード"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "表示順序"
        '
        'tboxHighPrice
        '
        Me.tboxHighPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tboxHighPrice.Location = New System.Drawing.Point(91, 169)
        Me.tboxHighPrice.Name = "tboxHighPrice"
        Me.tboxHighPrice.Size = New System.Drawing.Size(62, 19)
        Me.tboxHighPrice.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.tboxHighPrice, "検索対象とする商品の最高価格を指定できます。")
        '
        'cboxRakuSort
        '
        Me.cboxRakuSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRakuSort.FormattingEnabled = True
        Me.cboxRakuSort.Items.AddRange(New Object() {"楽天標準ソート順", "レビュー件数が少ない順", "レビュー件数が多い順", "価格が安い順", "価格が高い順", "商品更新日時が古い順", "商品更新日時が新しい順"})
        Me.cboxRakuSort.Location = New System.Drawing.Point(6, 131)
        Me.cboxRakuSort.Name = "cboxRakuSort"
        Me.cboxRakuSort.Size = New System.Drawing.Size(182, 20)
        Me.cboxRakuSort.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboxRakuSort, "楽天から検索する際のアイテムの並び順を指定できます。")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "価格範囲"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(73, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "～"
        '
        'cboxRakuItemCnt
        '
        Me.cboxRakuItemCnt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxRakuItemCnt.FormattingEnabled = True
        Me.cboxRakuItemCnt.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "40", "60", "80", "100"})
        Me.cboxRakuItemCnt.Location = New System.Drawing.Point(102, 220)
        Me.cboxRakuItemCnt.Name = "cboxRakuItemCnt"
        Me.cboxRakuItemCnt.Size = New System.Drawing.Size(86, 20)
        Me.cboxRakuItemCnt.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.cboxRakuItemCnt, "1度に表示する検索結果のアイテム数を指定できます。")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(156, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "円"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "取得件数/ページ :"
        '
        'tboxLowPrice
        '
        Me.tboxLowPrice.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tboxLowPrice.Location = New System.Drawing.Point(6, 169)
        Me.tboxLowPrice.Name = "tboxLowPrice"
        Me.tboxLowPrice.Size = New System.Drawing.Size(62, 19)
        Me.tboxLowPrice.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.tboxLowPrice, "検索対象とする商品の最低価格を指定できます。")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "検索キーワード"
        '
        'btnAffliliSrch
        '
        Me.btnAffliliSrch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAffliliSrch.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAffliliSrch.Image = CType(resources.GetObject("btnAffliliSrch.Image"), System.Drawing.Image)
        Me.btnAffliliSrch.Location = New System.Drawing.Point(6, 650)
        Me.btnAffliliSrch.Name = "btnAffliliSrch"
        Me.btnAffliliSrch.Size = New System.Drawing.Size(194, 25)
        Me.btnAffliliSrch.TabIndex = 110
        Me.btnAffliliSrch.Text = "この条件で商品を検索"
        Me.btnAffliliSrch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAffliliSrch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAffliliSrch, "指定した条件に従って楽天市場内の商品を検索します。")
        Me.btnAffliliSrch.UseVisualStyleBackColor = True
        '
        'tabGetAmazon
        '
        Me.tabGetAmazon.Controls.Add(Me.GroupBox12)
        Me.tabGetAmazon.Controls.Add(Me.SplitContainer3)
        Me.tabGetAmazon.Controls.Add(Me.Panel2)
        Me.tabGetAmazon.Controls.Add(Me.gboxAmaSrch)
        Me.tabGetAmazon.Controls.Add(Me.btnAmazonSrch)
        Me.tabGetAmazon.ImageIndex = 0
        Me.tabGetAmazon.Location = New System.Drawing.Point(4, 24)
        Me.tabGetAmazon.Name = "tabGetAmazon"
        Me.tabGetAmazon.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGetAmazon.Size = New System.Drawing.Size(1052, 681)
        Me.tabGetAmazon.TabIndex = 13
        Me.tabGetAmazon.Text = "Amazon"
        Me.ToolTip1.SetToolTip(Me.tabGetAmazon, "Amazonの商品検索を行います。")
        Me.tabGetAmazon.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.tvAmazonGenreNode)
        Me.GroupBox12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox12.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(194, 390)
        Me.GroupBox12.TabIndex = 1000
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Amazon商品カテゴリー"
        '
        'tvAmazonGenreNode
        '
        Me.tvAmazonGenreNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvAmazonGenreNode.ImageIndex = 0
        Me.tvAmazonGenreNode.ImageList = Me.ImageList1
        Me.tvAmazonGenreNode.ItemHeight = 20
        Me.tvAmazonGenreNode.Location = New System.Drawing.Point(3, 15)
        Me.tvAmazonGenreNode.Name = "tvAmazonGenreNode"
        Me.tvAmazonGenreNode.SelectedImageIndex = 1
        Me.tvAmazonGenreNode.ShowNodeToolTips = True
        Me.tvAmazonGenreNode.Size = New System.Drawing.Size(188, 372)
        Me.tvAmazonGenreNode.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.tvAmazonGenreNode, "検索対象とするAmazonの商品カテゴリーを選択します。")
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(206, 6)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.dgvAmazonList)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox11)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnAmaShowBigImg)
        Me.SplitContainer3.Panel2.Controls.Add(Me.btnAmazonBuy)
        Me.SplitContainer3.Panel2.Controls.Add(Me.wbAmazon)
        Me.SplitContainer3.Size = New System.Drawing.Size(840, 638)
        Me.SplitContainer3.SplitterDistance = 550
        Me.SplitContainer3.TabIndex = 4000
        '
        'dgvAmazonList
        '
        Me.dgvAmazonList.AllowUserToAddRows = False
        Me.dgvAmazonList.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvAmazonList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAmazonList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAmazonList.BackgroundColor = System.Drawing.Color.White
        Me.dgvAmazonList.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAmazonList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAmazonList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAmazonList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewImageColumn1, Me.DataGridViewLinkColumn1, Me.DataGridViewTextBoxColumn1, Me.AmazonAve, Me.AmazonTotalReviews, Me.Column13, Me.DataGridViewTextBoxColumn2, Me.UsedPrice, Me.DataGridViewTextBoxColumn3, Me.amaAvaira, Me.Column14, Me.Column17, Me.Column15, Me.Column16, Me.AmazonASIN, Me.DataGridViewLinkColumn2, Me.DataGridViewTextBoxColumn5, Me.ReleaseDate, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn14, Me.ImageM, Me.DataGridViewTextBoxColumn15, Me.AmazonSalesRank, Me.AllReviews, Me.Column19})
        Me.dgvAmazonList.ContextMenuStrip = Me.ctmItemList
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAmazonList.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAmazonList.Location = New System.Drawing.Point(0, 48)
        Me.dgvAmazonList.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvAmazonList.Name = "dgvAmazonList"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAmazonList.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvAmazonList.RowHeadersVisible = False
        Me.dgvAmazonList.RowTemplate.Height = 21
        Me.dgvAmazonList.Size = New System.Drawing.Size(548, 589)
        Me.dgvAmazonList.TabIndex = 130
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.Frozen = True
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn1.Width = 20
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "商品画像"
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Width = 65
        '
        'DataGridViewLinkColumn1
        '
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewLinkColumn1.HeaderText = "タイトル"
        Me.DataGridViewLinkColumn1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.DataGridViewLinkColumn1.Name = "DataGridViewLinkColumn1"
        Me.DataGridViewLinkColumn1.ReadOnly = True
        Me.DataGridViewLinkColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn1.Width = 145
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "商品説明"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 328
        '
        'AmazonAve
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.OrangeRed
        Me.AmazonAve.DefaultCellStyle = DataGridViewCellStyle8
        Me.AmazonAve.HeaderText = "平均"
        Me.AmazonAve.Name = "AmazonAve"
        Me.AmazonAve.ReadOnly = True
        Me.AmazonAve.Width = 53
        '
        'AmazonTotalReviews
        '
        Me.AmazonTotalReviews.HeaderText = "合計レビュー数"
        Me.AmazonTotalReviews.Name = "AmazonTotalReviews"
        Me.AmazonTotalReviews.ReadOnly = True
        Me.AmazonTotalReviews.Visible = False
        '
        'Column13
        '
        DataGridViewCellStyle9.Format = "C0"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column13.HeaderText = "通常価格"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Red
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn2.HeaderText = "最安値"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.Width = 65
        '
        'UsedPrice
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.DarkMagenta
        Me.UsedPrice.DefaultCellStyle = DataGridViewCellStyle17
        Me.UsedPrice.HeaderText = "中古"
        Me.UsedPrice.Name = "UsedPrice"
        Me.UsedPrice.ReadOnly = True
        Me.UsedPrice.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.UsedPrice.Width = 58
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn3.HeaderText = "在庫"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 55
        '
        'amaAvaira
        '
        Me.amaAvaira.HeaderText = "在庫"
        Me.amaAvaira.Name = "amaAvaira"
        Me.amaAvaira.ReadOnly = True
        Me.amaAvaira.Visible = False
        Me.amaAvaira.Width = 126
        '
        'Column14
        '
        Me.Column14.HeaderText = "著作者"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        Me.Column14.Visible = False
        '
        'Column17
        '
        Me.Column17.HeaderText = "サイズ"
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        Me.Column17.Visible = False
        '
        'Column15
        '
        Me.Column15.HeaderText = "ページ数"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        Me.Column15.Visible = False
        '
        'Column16
        '
        Me.Column16.HeaderText = "再生時間"
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        Me.Column16.Visible = False
        '
        'AmazonASIN
        '
        Me.AmazonASIN.HeaderText = "ASIN"
        Me.AmazonASIN.Name = "AmazonASIN"
        Me.AmazonASIN.ReadOnly = True
        Me.AmazonASIN.Visible = False
        '
        'DataGridViewLinkColumn2
        '
        Me.DataGridViewLinkColumn2.HeaderText = "URL"
        Me.DataGridViewLinkColumn2.Name = "DataGridViewLinkColumn2"
        Me.DataGridViewLinkColumn2.ReadOnly = True
        Me.DataGridViewLinkColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewLinkColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewLinkColumn2.Visible = False
        Me.DataGridViewLinkColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "No"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 30
        '
        'ReleaseDate
        '
        Me.ReleaseDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ReleaseDate.HeaderText = "発売日"
        Me.ReleaseDate.Name = "ReleaseDate"
        Me.ReleaseDate.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "発売元"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "画像(小)"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'ImageM
        '
        Me.ImageM.HeaderText = "画像(中)"
        Me.ImageM.Name = "ImageM"
        Me.ImageM.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "画像(大)"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'AmazonSalesRank
        '
        Me.AmazonSalesRank.HeaderText = "セールスランク"
        Me.AmazonSalesRank.Name = "AmazonSalesRank"
        Me.AmazonSalesRank.ReadOnly = True
        Me.AmazonSalesRank.Visible = False
        '
        'AllReviews
        '
        Me.AllReviews.HeaderText = "全レビューデータ"
        Me.AllReviews.Name = "AllReviews"
        Me.AllReviews.ReadOnly = True
        Me.AllReviews.Visible = False
        '
        'Column19
        '
        Me.Column19.HeaderText = "Amazon価格"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.chkShowAmaAvaila)
        Me.GroupBox11.Controls.Add(Me.chkShowAmaUsed)
        Me.GroupBox11.Controls.Add(Me.chkShowAmaNew)
        Me.GroupBox11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox11.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(542, 42)
        Me.GroupBox11.TabIndex = 3000
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "絞込み表示"
        '
        'chkShowAmaAvaila
        '
        Me.chkShowAmaAvaila.AutoSize = True
        Me.chkShowAmaAvaila.Checked = True
        Me.chkShowAmaAvaila.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowAmaAvaila.ForeColor = System.Drawing.Color.Black
        Me.chkShowAmaAvaila.Location = New System.Drawing.Point(271, 18)
        Me.chkShowAmaAvaila.Name = "chkShowAmaAvaila"
        Me.chkShowAmaAvaila.Size = New System.Drawing.Size(87, 16)
        Me.chkShowAmaAvaila.TabIndex = 120
        Me.chkShowAmaAvaila.Text = "在庫ありのみ"
        Me.chkShowAmaAvaila.UseVisualStyleBackColor = True
        '
        'chkShowAmaUsed
        '
        Me.chkShowAmaUsed.AutoSize = True
        Me.chkShowAmaUsed.ForeColor = System.Drawing.Color.Black
        Me.chkShowAmaUsed.Location = New System.Drawing.Point(143, 18)
        Me.chkShowAmaUsed.Name = "chkShowAmaUsed"
        Me.chkShowAmaUsed.Size = New System.Drawing.Size(122, 16)
        Me.chkShowAmaUsed.TabIndex = 110
        Me.chkShowAmaUsed.Text = "中古がある場合のみ"
        Me.chkShowAmaUsed.UseVisualStyleBackColor = True
        '
        'chkShowAmaNew
        '
        Me.chkShowAmaNew.AutoSize = True
        Me.chkShowAmaNew.ForeColor = System.Drawing.Color.Black
        Me.chkShowAmaNew.Location = New System.Drawing.Point(15, 18)
        Me.chkShowAmaNew.Name = "chkShowAmaNew"
        Me.chkShowAmaNew.Size = New System.Drawing.Size(122, 16)
        Me.chkShowAmaNew.TabIndex = 100
        Me.chkShowAmaNew.Text = "新品がある場合のみ"
        Me.chkShowAmaNew.UseVisualStyleBackColor = True
        '
        'btnAmaShowBigImg
        '
        Me.btnAmaShowBigImg.Image = CType(resources.GetObject("btnAmaShowBigImg.Image"), System.Drawing.Image)
        Me.btnAmaShowBigImg.Location = New System.Drawing.Point(176, 0)
        Me.btnAmaShowBigImg.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAmaShowBigImg.Name = "btnAmaShowBigImg"
        Me.btnAmaShowBigImg.Size = New System.Drawing.Size(108, 48)
        Me.btnAmaShowBigImg.TabIndex = 200
        Me.btnAmaShowBigImg.UseVisualStyleBackColor = True
        '
        'btnAmazonBuy
        '
        Me.btnAmazonBuy.Image = CType(resources.GetObject("btnAmazonBuy.Image"), System.Drawing.Image)
        Me.btnAmazonBuy.Location = New System.Drawing.Point(0, 0)
        Me.btnAmazonBuy.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAmazonBuy.Name = "btnAmazonBuy"
        Me.btnAmazonBuy.Size = New System.Drawing.Size(176, 48)
        Me.btnAmazonBuy.TabIndex = 190
        Me.btnAmazonBuy.UseVisualStyleBackColor = True
        '
        'wbAmazon
        '
        Me.wbAmazon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbAmazon.IsWebBrowserContextMenuEnabled = False
        Me.wbAmazon.Location = New System.Drawing.Point(0, 48)
        Me.wbAmazon.Margin = New System.Windows.Forms.Padding(0)
        Me.wbAmazon.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbAmazon.Name = "wbAmazon"
        Me.wbAmazon.ScriptErrorsSuppressed = True
        Me.wbAmazon.Size = New System.Drawing.Size(284, 589)
        Me.wbAmazon.TabIndex = 220
        Me.wbAmazon.Url = New System.Uri("", System.UriKind.Relative)
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.cboxAmaPageNum)
        Me.Panel2.Controls.Add(Me.btnAmazonNodeRefresh)
        Me.Panel2.Controls.Add(Me.btnAddMyListAma)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.lblAmaPageCount)
        Me.Panel2.Controls.Add(Me.btnAmaSelectPageGo)
        Me.Panel2.Controls.Add(Me.lblAmaCurrentPage)
        Me.Panel2.Controls.Add(Me.btnAmaPrev)
        Me.Panel2.Controls.Add(Me.btnAmaNext)
        Me.Panel2.Location = New System.Drawing.Point(206, 646)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(840, 30)
        Me.Panel2.TabIndex = 5000
        '
        'cboxAmaPageNum
        '
        Me.cboxAmaPageNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAmaPageNum.FormattingEnabled = True
        Me.cboxAmaPageNum.Location = New System.Drawing.Point(377, 5)
        Me.cboxAmaPageNum.Name = "cboxAmaPageNum"
        Me.cboxAmaPageNum.Size = New System.Drawing.Size(56, 20)
        Me.cboxAmaPageNum.TabIndex = 160
        '
        'btnAmazonNodeRefresh
        '
        Me.btnAmazonNodeRefresh.Image = CType(resources.GetObject("btnAmazonNodeRefresh.Image"), System.Drawing.Image)
        Me.btnAmazonNodeRefresh.Location = New System.Drawing.Point(203, 3)
        Me.btnAmazonNodeRefresh.Name = "btnAmazonNodeRefresh"
        Me.btnAmazonNodeRefresh.Size = New System.Drawing.Size(34, 25)
        Me.btnAmazonNodeRefresh.TabIndex = 227
        Me.btnAmazonNodeRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAmazonNodeRefresh, "HyperBloggerが利用する楽天市場の商品ジャンルデータを、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最新の情報に更" & _
                "新します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "※更新が完了するにはしばらく時間がかかります。")
        Me.btnAmazonNodeRefresh.UseVisualStyleBackColor = True
        Me.btnAmazonNodeRefresh.Visible = False
        '
        'btnAddMyListAma
        '
        Me.btnAddMyListAma.Image = CType(resources.GetObject("btnAddMyListAma.Image"), System.Drawing.Image)
        Me.btnAddMyListAma.Location = New System.Drawing.Point(137, 3)
        Me.btnAddMyListAma.Name = "btnAddMyListAma"
        Me.btnAddMyListAma.Size = New System.Drawing.Size(60, 25)
        Me.btnAddMyListAma.TabIndex = 180
        Me.btnAddMyListAma.Text = "追加"
        Me.btnAddMyListAma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddMyListAma.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnAddMyListAma, "検索結果リストでチェックした商品を、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "マイリスト(お気に入り)に追加します。")
        Me.btnAddMyListAma.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label10.Location = New System.Drawing.Point(3, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 23)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "した商品をマイリストへ"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmaPageCount
        '
        Me.lblAmaPageCount.AutoSize = True
        Me.lblAmaPageCount.Location = New System.Drawing.Point(439, 10)
        Me.lblAmaPageCount.Name = "lblAmaPageCount"
        Me.lblAmaPageCount.Size = New System.Drawing.Size(65, 12)
    End Sub

End Class
