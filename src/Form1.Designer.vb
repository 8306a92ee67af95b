<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabConMain = New System.Windows.Forms.TabControl
        Me.tabGetRakuten = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tvRakuGenreNode = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.chkShowRakutenCredit = New System.Windows.Forms.CheckBox
        Me.chkShowRakutenAvaila = New System.Windows.Forms.CheckBox
        Me.chkShowRakutenPostage = New System.Windows.Forms.CheckBox
        Me.chkShowRakutenTax = New System.Windows.Forms.CheckBox
        Me.dgvAffiliList = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Image = New System.Windows.Forms.DataGridViewImageColumn
        Me.title = New System.Windows.Forms.DataGridViewLinkColumn
        Me.rakuItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RevAve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RevCount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Postage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.stock = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Url = New System.Windows.Forms.DataGridViewLinkColumn
        Me.ItemNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.startTime1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.endTime1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Publisher = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shopCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ShopURL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Credit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImageS = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImageL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.rakutenAvailability = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctmItemList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctmItemDetailShow = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmItemChk = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmItemChkAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmItemUnChkAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmItemAddMyList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmItemDel = New System.Windows.Forms.ToolStripMenuItem
        Me.ctmItemChkedDel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ctmItemCopyToClpcd = New System.Windows.Forms.ToolStripMenuItem
        Me.btnRakutenBuy = New System.Windows.Forms.Button
        Me.wbRakuten = New System.Windows.Forms.WebBrowser
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboxRakuPageNum = New System.Windows.Forms.ComboBox
        Me.btnAddMyListRaku = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblRakuPageCount = New System.Windows.Forms.Label
        Me.btnRakuSelectPageGo = New System.Windows.Forms.Button
        Me.lblRakuCurrentPage = New System.Windows.Forms.Label
        Me.btnRakuPrev = New System.Windows.Forms.Button
        Me.btnRakuNext = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboxRakuNgKw = New System.Windows.Forms.ComboBox
        Me.cboxRakuKw = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.rbtnRSrchNallow = New System.Windows.Forms.RadioButton
        Me.rbtnRSrchWide = New System.Windows.Forms.RadioButton
        Me.chkRakuSrchOr = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tboxHighPrice = New System.Windows.Forms.TextBox
        Me.cboxRakuSort = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboxRakuItemCnt = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.tboxLowPrice = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAffliliSrch = New System.Windows.Forms.Button
        Me.tabGetAmazon = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.tvAmazonGenreNode = New System.Windows.Forms.TreeView
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.dgvAmazonList = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewLinkColumn1 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmazonAve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmazonTotalReviews = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UsedPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.amaAvaira = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmazonASIN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn2 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ReleaseDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ImageM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AmazonSalesRank = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AllReviews = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.chkShowAmaAvaila = New System.Windows.Forms.CheckBox
        Me.chkShowAmaUsed = New System.Windows.Forms.CheckBox
        Me.chkShowAmaNew = New System.Windows.Forms.CheckBox
        Me.btnAmaShowBigImg = New System.Windows.Forms.Button
        Me.btnAmazonBuy = New System.Windows.Forms.Button
        Me.wbAmazon = New System.Windows.Forms.WebBrowser
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboxAmaPageNum = New System.Windows.Forms.ComboBox
        Me.btnAmazonNodeRefresh = New System.Windows.Forms.Button
        Me.btnAddMyListAma = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblAmaPageCount = New System.Windows.Forms.Label
        Me.btnAmaSelectPageGo = New System.Windows.Forms.Button
        Me.lblAmaCurrentPage = New System.Windows.Forms.Label
        Me.btnAmaPrev = New System.Windows.Forms.Button
        Me.btnAmaNext = New System.Windows.Forms.Button
        Me.gboxAmaSrch = New System.Windows.Forms.GroupBox
        Me.cboxAmaItemCnt = New System.Windows.Forms.ComboBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.cboxAmazonNgKw = New System.Windows.Forms.ComboBox
        Me.cboxAmazonKw = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboxAmaSortID = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboxAmaCatID = New System.Windows.Forms.ComboBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboxAmaSort = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboxAmaCond = New System.Windows.Forms.ComboBox
        Me.btnAmazonSrch = New System.Windows.Forms.Button
        Me.tabRakubooks = New System.Windows.Forms.TabPage
        Me.tabRakuBooksSrch = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.tvRakuBooksGenreNode = New System.Windows.Forms.TreeView
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cboxRBooksSort = New System.Windows.Forms.ComboBox
        Me.cboxRBooksSize = New System.Windows.Forms.ComboBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.cboxRBooksPublisher = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cboxRBooksAuthor = New System.Windows.Forms.ComboBox
        Me.cboxRBooksTitle = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.cboxRBooksStock = New System.Windows.Forms.ComboBox
        Me.cboxRBooksCnt = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.tvRakuCDGenreNode = New System.Windows.Forms.TreeView
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.cboxRCDTitle = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.cboxRCDSort = New System.Windows.Forms.ComboBox
        Me.cboxRCDJANCode = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.cboxRCDLabel = New System.Windows.Forms.ComboBox
        Me.cboxRCDArtist = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.cboxRCDStock = New System.Windows.Forms.ComboBox
        Me.cboxRCDCnt = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.tvRakuDVDBDGenreNode = New System.Windows.Forms.TreeView
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.cboxRDVDJANCode = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.cboxRDVDSort = New System.Windows.Forms.ComboBox
        Me.cboxRDVDLabel = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.cboxRDVDArtist = New System.Windows.Forms.ComboBox
        Me.cboxRDVDTitle = New System.Windows.Forms.ComboBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.cboxRDVDStock = New System.Windows.Forms.ComboBox
        Me.cboxRDVDCnt = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.tvRakuGameGenreNode = New System.Windows.Forms.TreeView
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.cboxRGameLabel = New System.Windows.Forms.ComboBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.cboxRGameSort = New System.Windows.Forms.ComboBox
        Me.cboxRGameMakerCode = New System.Windows.Forms.ComboBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.cboxRGameHard = New System.Windows.Forms.ComboBox
        Me.cboxRGameTitle = New System.Windows.Forms.ComboBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.cboxRGameStock = New System.Windows.Forms.ComboBox
        Me.cboxRGameCnt = New System.Windows.Forms.ComboBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.tvRakuSoftGenreNode = New System.Windows.Forms.TreeView
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.cboxRSoftLabel = New System.Windows.Forms.ComboBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.cboxRSoftSort = New System.Windows.Forms.ComboBox
        Me.cboxRSoftMakerCode = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.cboxRSoftOS = New System.Windows.Forms.ComboBox
        Me.cboxRSoftTitle = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.cboxRSoftStock = New System.Windows.Forms.ComboBox
        Me.cboxRSoftCnt = New System.Windows.Forms.ComboBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.imgListTabIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnRakuSoftGenreRefresh = New System.Windows.Forms.Button
        Me.btnRakuGameGenreRefresh = New System.Windows.Forms.Button
        Me.btnRakuDVDBDGenreRefresh = New System.Windows.Forms.Button
        Me.btnRakuCDGenreRefresh = New System.Windows.Forms.Button
        Me.btnRakuBooksGenreRefresh = New System.Windows.Forms.Button
        Me.cboxRBooksPageNum = New System.Windows.Forms.ComboBox
        Me.btnAddMyListRBooks = New System.Windows.Forms.Button
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblRBooksPageCount = New System.Windows.Forms.Label
        Me.btnRBooksSelectPageGo = New System.Windows.Forms.Button
        Me.lblRBooksCurrentPage = New System.Windows.Forms.Label
        Me.btnRBooksPrev = New System.Windows.Forms.Button
        Me.btnRBooksNext = New System.Windows.Forms.Button
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.cboxShowRBooksLimited = New System.Windows.Forms.ComboBox
        Me.chkShowRBooksPostage = New System.Windows.Forms.CheckBox
        Me.dgvRBooks = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewImageColumn4 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewLinkColumn3 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn4 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnRBooksBuy = New System.Windows.Forms.Button
        Me.wbRBooks = New System.Windows.Forms.WebBrowser
        Me.btnRBooksSrch = New System.Windows.Forms.Button
        Me.tabGetRakuRank = New System.Windows.Forms.TabPage
        Me.gboxRRankAgeSex = New System.Windows.Forms.GroupBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.cboxRRankSex = New System.Windows.Forms.ComboBox
        Me.cboxRRankAge = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.tvRRankGenreNode = New System.Windows.Forms.TreeView
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.chkShowRRankCredit = New System.Windows.Forms.CheckBox
        Me.btnRakuGenreRefresh = New System.Windows.Forms.Button
        Me.chkShowRRankAvaila = New System.Windows.Forms.CheckBox
        Me.chkShowRRankPostage = New System.Windows.Forms.CheckBox
        Me.chkShowRRankTax = New System.Windows.Forms.CheckBox
        Me.lblRRankingStatus = New System.Windows.Forms.Label
        Me.dgvRRank = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.itemCodeRRanking = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn22 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.shopCodeRRankingu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.StartTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RRankingAvailability = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnRRankingBuy = New System.Windows.Forms.Button
        Me.wbRRanking = New System.Windows.Forms.WebBrowser
        Me.gboxRRankType = New System.Windows.Forms.GroupBox
        Me.rbtnRRankAgeSex = New System.Windows.Forms.RadioButton
        Me.rbtnRRankGenre = New System.Windows.Forms.RadioButton
        Me.btnRRankGet = New System.Windows.Forms.Button
        Me.tabRakuTravel = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnAddMyListRTravel = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.chkShowDinner = New System.Windows.Forms.CheckBox
        Me.chkShowMorning = New System.Windows.Forms.CheckBox
        Me.chkShowPension = New System.Windows.Forms.CheckBox
        Me.chkShowRyokan = New System.Windows.Forms.CheckBox
        Me.chkShowHotel = New System.Windows.Forms.CheckBox
        Me.btnCityCode = New System.Windows.Forms.Button
        Me.dgvRTravel = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn
        Me.hotelNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.hotelNameBack = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.roomName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.planName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.planDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.breakfast = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.breakfastChoice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dinner = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dinnerChoice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.stayDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RakuTravelPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hotelAddress2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hotelTelNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hotelFaxNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.routeToHotel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.checkInTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.checkOutTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hotelParking = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hotelType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.reseaveHotelNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn12 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.reserveURL = New System.Windows.Forms.DataGridViewLinkColumn
        Me.rakutenPointRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.hotelImgURL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.latitude = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.longitude = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnRTravelMap = New System.Windows.Forms.Button
        Me.btnRTravelHotelInfo = New System.Windows.Forms.Button
        Me.BtnRTravelReserve = New System.Windows.Forms.Button
        Me.wbRakuTravel = New System.Windows.Forms.WebBrowser
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cboxRTravelRoomNum = New System.Windows.Forms.ComboBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.cboxRTravelMaxCharge = New System.Windows.Forms.ComboBox
        Me.cboxRTravelMinChg = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.cboxRTravelInfantNum = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.cboxRTravelAdultNum = New System.Windows.Forms.ComboBox
        Me.cboxRTravelInfantBNum = New System.Windows.Forms.ComboBox
        Me.cboxRTravelInfantMNum = New System.Windows.Forms.ComboBox
        Me.cboxRTravelInfantMBNum = New System.Windows.Forms.ComboBox
        Me.cboxRTravelLowNum = New System.Windows.Forms.ComboBox
        Me.cboxRTracvelUpNum = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.tvRakuTravelArea = New System.Windows.Forms.TreeView
        Me.Label96 = New System.Windows.Forms.Label
        Me.cboxRTravelRadius = New System.Windows.Forms.ComboBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.chkDinner = New System.Windows.Forms.CheckBox
        Me.chkMorning = New System.Windows.Forms.CheckBox
        Me.chkRTOnsen = New System.Windows.Forms.CheckBox
        Me.chkRTSpa = New System.Windows.Forms.CheckBox
        Me.chkRTInternet = New System.Windows.Forms.CheckBox
        Me.chkRTSmoke = New System.Windows.Forms.CheckBox
        Me.gboxRTravelSrchItems = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.dtpCheckOut = New System.Windows.Forms.DateTimePicker
        Me.dtpCheckIn = New System.Windows.Forms.DateTimePicker
        Me.btnRTravelGet = New System.Windows.Forms.Button
        Me.tabBookmark = New System.Windows.Forms.TabPage
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.tabConMyList = New System.Windows.Forms.TabControl
        Me.tabPageRakutenMyList = New System.Windows.Forms.TabPage
        Me.dgvMyListRakuten = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewImageColumn5 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewLinkColumn5 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn6 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabPageAmazonMyList = New System.Windows.Forms.TabPage
        Me.dgvMyListAmazon = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewImageColumn6 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewLinkColumn7 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn8 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn118 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn119 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn120 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn121 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn122 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabPageRBooksMyList = New System.Windows.Forms.TabPage
        Me.dgvMyListRBooks = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn8 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewImageColumn9 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewLinkColumn15 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn128 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn129 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn130 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn131 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn132 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn133 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn134 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn135 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn136 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn137 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn16 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn138 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn139 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn140 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tabPageRTravelMyList = New System.Windows.Forms.TabPage
        Me.dgvMyListRTravel = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewImageColumn7 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn9 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn91 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn92 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn93 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn99 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewLinkColumn10 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewLinkColumn11 = New System.Windows.Forms.DataGridViewLinkColumn
        Me.DataGridViewTextBoxColumn100 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn101 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn102 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn141 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn142 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnMyList3 = New System.Windows.Forms.Button
        Me.btnMyList2 = New System.Windows.Forms.Button
        Me.btnMyList1 = New System.Windows.Forms.Button
        Me.wbMyList = New System.Windows.Forms.WebBrowser
        Me.tabBrowser = New System.Windows.Forms.TabPage
        Me.wbMain = New System.Windows.Forms.WebBrowser
        Me.tStripBrwsr = New System.Windows.Forms.ToolStrip
        Me.tssBrwsBack = New System.Windows.Forms.ToolStripButton
        Me.tssBrwsForwd = New System.Windows.Forms.ToolStripButton
        Me.tssBrwsStop = New System.Windows.Forms.ToolStripButton
        Me.tssBrwsRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tssGoSoftHomeURL = New System.Windows.Forms.ToolStripButton
        Me.tssGoToRakuten = New System.Windows.Forms.ToolStripButton
        Me.tssGoToAmazon = New System.Windows.Forms.ToolStripButton
        Me.tssBrwsBkmk = New System.Windows.Forms.ToolStripDropDownButton
        Me.tssBrwsDelBkmk = New System.Windows.Forms.ToolStripButton
        Me.tssBrwsAddUrl = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tssBrwsCbox = New System.Windows.Forms.ToolStripComboBox
        Me.tssBrwsGo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tssBrwsIDPassFill = New System.Windows.Forms.ToolStripDropDownButton
        Me.tssBrwsIDPassManage = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabel = New System.Windows.Forms.StatusStrip
        Me.tslRakuten = New System.Windows.Forms.ToolStripStatusLabel
        Me.tslAmazon = New System.Windows.Forms.ToolStripStatusLabel
        Me.tslRakuBooks = New System.Windows.Forms.ToolStripStatusLabel
        Me.tslRTravel = New System.Windows.Forms.ToolStripStatusLabel
        Me.tslBrowserStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.tslPicMovSrch = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ctmTaskTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmTtrayShow = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmTtrayClose = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.tsmFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmItemCSVExp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmItemClose = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmView = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmItemBookmarkList = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmItemAPI = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmItemSrchDef = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmItemAccountManage = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmChkNewVer = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmGoSoftHomeURL = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.bgWorker = New System.ComponentModel.BackgroundWorker
        Me.tabConMain.SuspendLayout()
        Me.tabGetRakuten.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.dgvAffiliList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmItemList.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabGetAmazon.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.dgvAmazonList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gboxAmaSrch.SuspendLayout()
        Me.tabRakubooks.SuspendLayout()
        Me.tabRakuBooksSrch.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.dgvRBooks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGetRakuRank.SuspendLayout()
        Me.gboxRRankAgeSex.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.dgvRRank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxRRankType.SuspendLayout()
        Me.tabRakuTravel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.dgvRTravel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.gboxRTravelSrchItems.SuspendLayout()
        Me.tabBookmark.SuspendLayout()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.tabConMyList.SuspendLayout()
        Me.tabPageRakutenMyList.SuspendLayout()
        CType(Me.dgvMyListRakuten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageAmazonMyList.SuspendLayout()
        CType(Me.dgvMyListAmazon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageRBooksMyList.SuspendLayout()
        CType(Me.dgvMyListRBooks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageRTravelMyList.SuspendLayout()
        CType(Me.dgvMyListRTravel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBrowser.SuspendLayout()
        Me.tStripBrwsr.SuspendLayout()
        Me.ToolStripLabel.SuspendLayout()
        Me.ctmTaskTray.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabConMain
        '
        Me.tabConMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabConMain.Controls.Add(Me.tabGetRakuten)
        Me.tabConMain.Controls.Add(Me.tabGetAmazon)
        Me.tabConMain.Controls.Add(Me.tabRakubooks)
        Me.tabConMain.Controls.Add(Me.tabGetRakuRank)
        Me.tabConMain.Controls.Add(Me.tabRakuTravel)
        Me.tabConMain.Controls.Add(Me.tabBookmark)
        Me.tabConMain.Controls.Add(Me.tabBrowser)
        Me.tabConMain.ImageList = Me.imgListTabIcon
        Me.tabConMain.ItemSize = New System.Drawing.Size(120, 20)
        Me.tabConMain.Location = New System.Drawing.Point(12, 29)
        Me.tabConMain.Multiline = True
        Me.tabConMain.Name = "tabConMain"
        Me.tabConMain.SelectedIndex = 0
        Me.tabConMain.Size = New System.Drawing.Size(1060, 709)
        Me.tabConMain.TabIndex = 2
        '
        'tabGetRakuten
        '
        Me.tabGetRakuten.BackColor = System.Drawing.Color.White
        Me.tabGetRakuten.Controls.Add(Me.GroupBox2)
        Me.tabGetRakuten.Controls.Add(Me.SplitContainer1)
        Me.tabGetRakuten.Controls.Add(Me.Panel1)
        Me.tabGetRakuten.Controls.Add(Me.GroupBox1)
        Me.tabGetRakuten.Controls.Add(Me.btnAffliliSrch)
        Me.tabGetRakuten.ImageIndex = 1
        Me.tabGetRakuten.Location = New System.Drawing.Point(4, 24)
        Me.tabGetRakuten.Name = "tabGetRakuten"
        Me.tabGetRakuten.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGetRakuten.Size = New System.Drawing.Size(1052, 681)
        Me.tabGetRakuten.TabIndex = 1
        Me.tabGetRakuten.Text = "楽天市場"
        Me.ToolTip1.SetToolTip(Me.tabGetRakuten, "楽天市場から商品を検索できます。")
        Me.tabGetRakuten.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.tvRakuGenreNode)
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(194, 383)
        Me.GroupBox2.TabIndex = 1000
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "楽天商品ジャンル"
        '
        'tvRakuGenreNode
        '
        Me.tvRakuGenreNode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRakuGenreNode.ImageIndex = 0
        Me.tvRakuGenreNode.ImageList = Me.ImageList1
        Me.tvRakuGenreNode.ItemHeight = 20
        Me.tvRakuGenreNode.Location = New System.Drawing.Point(3, 15)
        Me.tvRakuGenreNode.Name = "tvRakuGenreNode"
        Me.tvRakuGenreNode.SelectedImageIndex = 1
        Me.tvRakuGenreNode.ShowNodeToolTips = True
        Me.tvRakuGenreNode.Size = New System.Drawing.Size(188, 365)
        Me.tvRakuGenreNode.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.tvRakuGenreNode, "楽天市場内の商品ジャンルを選択します。")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "folder.png")
        Me.ImageList1.Images.SetKeyName(1, "folder_open.png")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(206, 6)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvAffiliList)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnRakutenBuy)
        Me.SplitContainer1.Panel2.Controls.Add(Me.wbRakuten)
        Me.SplitContainer1.Size = New System.Drawing.Size(840, 638)
        Me.SplitContainer1.SplitterDistance = 548
        Me.SplitContainer1.TabIndex = 3000
        '
        'GroupBox10
        '
        Me.GroupBox10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox10.Controls.Add(Me.chkShowRakutenCredit)
        Me.GroupBox10.Controls.Add(Me.chkShowRakutenAvaila)
        Me.GroupBox10.Controls.Add(Me.chkShowRakutenPostage)
        Me.GroupBox10.Controls.Add(Me.chkShowRakutenTax)
        Me.GroupBox10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(123, Byte), Integer))
        Me.GroupBox10.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(540, 42)
        Me.GroupBox10.TabIndex = 3000
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "絞込み表示"
        '
        'chkShowRakutenCredit
        '
        Me.chkShowRakutenCredit.AutoSize = True
        Me.chkShowRakutenCredit.ForeColor = System.Drawing.Color.Black
        Me.chkShowRakutenCredit.Location = New System.Drawing.Point(177, 18)
        Me.chkShowRakutenCredit.Name = "chkShowRakutenCredit"
        Me.chkShowRakutenCredit.Size = New System.Drawing.Size(121, 16)
        Me.chkShowRakutenCredit.TabIndex = 140
        Me.chkShowRakutenCredit.Text = "カード決済対応のみ"
        Me.ToolTip1.SetToolTip(Me.chkShowRakutenCredit, "カード決済対応商品を表示し、未対応の商品は非表示にします。")
        Me.chkShowRakutenCredit.UseVisualStyleBackColor = True
        '
        'chkShowRakutenAvaila
        '
        Me.chkShowRakutenAvaila.AutoSize = True
        Me.chkShowRakutenAvaila.Checked = True
        Me.chkShowRakutenAvaila.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowRakutenAvaila.ForeColor = System.Drawing.Color.Black
        Me.chkShowRakutenAvaila.Location = New System.Drawing.Point(318, 18)
        Me.chkShowRakutenAvaila.Name = "chkShowRakutenAvaila"
        Me.chkShowRakutenAvaila.Size = New System.Drawing.Size(93, 16)
        Me.chkShowRakutenAvaila.TabIndex = 150
        Me.chkShowRakutenAvaila.Text = "販売可能のみ"
        Me.ToolTip1.SetToolTip(Me.chkShowRakutenAvaila, "現在購入可能な商品のみ表示します。")
        Me.chkShowRakutenAvaila.UseVisualStyleBackColor = True
        '
        'chkShowRakutenPostage
        '
        Me.chkShowRakutenPostage.AutoSize = True
        Me.chkShowRakutenPostage.ForeColor = System.Drawing.Color.Black
        Me.chkShowRakutenPostage.Location = New System.Drawing.Point(90, 18)
        Me.chkShowRakutenPostage.Name = "chkShowRakutenPostage"
        Me.chkShowRakutenPostage.Size = New System.Drawing.Size(81, 16)
        Me.chkShowRakutenPostage.TabIndex = 130
        Me.chkShowRakutenPostage.Text = "送料込のみ"
        Me.ToolTip1.SetToolTip(Me.chkShowRakutenPostage, "表示価格が送料込みの場合のみを表示します。")
        Me.chkShowRakutenPostage.UseVisualStyleBackColor = True
        '
        'chkShowRakutenTax
        '
        Me.chkShowRakutenTax.AutoSize = True
        Me.chkShowRakutenTax.ForeColor = System.Drawing.Color.Black
        Me.chkShowRakutenTax.Location = New System.Drawing.Point(15, 18)
        Me.chkShowRakutenTax.Name = "chkShowRakutenTax"
        Me.chkShowRakutenTax.Size = New System.Drawing.Size(69, 16)
        Me.chkShowRakutenTax.TabIndex = 120
        Me.chkShowRakutenTax.Text = "税込のみ"
        Me.ToolTip1.SetToolTip(Me.chkShowRakutenTax, "表示価格が消費税込みの場合のみ表示します。")
        Me.chkShowRakutenTax.UseVisualStyleBackColor = True
        '
        'dgvAffiliList
        '
        Me.dgvAffiliList.AllowUserToAddRows = False
        Me.dgvAffiliList.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvAffiliList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAffiliList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAffiliList.BackgroundColor = System.Drawing.Color.White
        Me.dgvAffiliList.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAffiliList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAffiliList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAffiliList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Image, Me.title, Me.rakuItemCode, Me.Description, Me.RevAve, Me.RevCount, Me.price, Me.Tax, Me.Postage, Me.stock, Me.Url, Me.ItemNum, Me.startTime1, Me.endTime1, Me.Publisher, Me.shopCode, Me.ShopURL, Me.Credit, Me.ImageS, Me.ImageL, Me.rakutenAvailability})
        Me.dgvAffiliList.ContextMenuStrip = Me.ctmItemList
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub
End Class
