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
        InitializeRakutenAmazonTabs()
        InitializeAmazonBooksTabs()
        InitializeBooksRankingTabs()
        InitializeRankingTravelTabs()
        InitializeTravelMyListTabs()
        InitializeMyListBrowserTabs()
        InitializeMenusAndForm()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmItemAPI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabConMain As System.Windows.Forms.TabControl
    Friend WithEvents tabGetRakuten As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripLabel As System.Windows.Forms.StatusStrip
    Friend WithEvents btnAffliliSrch As System.Windows.Forms.Button
    Friend WithEvents ctmItemList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctmItemChk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmItemAddMyList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslAmazon As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnRakuPrev As System.Windows.Forms.Button
    Friend WithEvents btnRakuNext As System.Windows.Forms.Button
    Friend WithEvents tslRakuten As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsmItemSrchDef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ctmItemChkAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmItemClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslBrowserStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslPicMovSrch As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslRTravel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ctmTaskTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmTtrayShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmTtrayClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabGetRakuRank As System.Windows.Forms.TabPage
    Friend WithEvents tabRakuTravel As System.Windows.Forms.TabPage
    Friend WithEvents gboxRRankAgeSex As System.Windows.Forms.GroupBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents cboxRRankSex As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRRankAge As System.Windows.Forms.ComboBox
    Friend WithEvents gboxRRankType As System.Windows.Forms.GroupBox
    Friend WithEvents lblRRankingStatus As System.Windows.Forms.Label
    Friend WithEvents rbtnRRankAgeSex As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnRRankGenre As System.Windows.Forms.RadioButton
    Friend WithEvents dgvRRank As System.Windows.Forms.DataGridView
    Friend WithEvents btnRRankGet As System.Windows.Forms.Button
    Friend WithEvents dgvRTravel As System.Windows.Forms.DataGridView
    Friend WithEvents gboxRTravelSrchItems As System.Windows.Forms.GroupBox
    Friend WithEvents btnRTravelGet As System.Windows.Forms.Button
    Friend WithEvents btnCityCode As System.Windows.Forms.Button
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents cboxRTravelRadius As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents chkRTOnsen As System.Windows.Forms.CheckBox
    Friend WithEvents chkRTSpa As System.Windows.Forms.CheckBox
    Friend WithEvents chkRTInternet As System.Windows.Forms.CheckBox
    Friend WithEvents chkRTSmoke As System.Windows.Forms.CheckBox
    Friend WithEvents tsmChkNewVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnRakuGenreRefresh As System.Windows.Forms.Button
    Friend WithEvents tvRRankGenreNode As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents tabBrowser As System.Windows.Forms.TabPage
    Friend WithEvents tabGetAmazon As System.Windows.Forms.TabPage
    Friend WithEvents tStripBrwsr As System.Windows.Forms.ToolStrip
    Friend WithEvents tssBrwsStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssBrwsRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssBrwsBkmk As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tssBrwsCbox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tssBrwsGo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssBrwsBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssBrwsForwd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssBrwsAddUrl As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssBrwsIDPassManage As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblRakuPageCount As System.Windows.Forms.Label
    Friend WithEvents lblRakuCurrentPage As System.Windows.Forms.Label
    Friend WithEvents btnRakuSelectPageGo As System.Windows.Forms.Button
    Friend WithEvents gboxAmaSrch As System.Windows.Forms.GroupBox
    Friend WithEvents cboxAmaSortID As System.Windows.Forms.ComboBox
    Friend WithEvents cboxAmaCatID As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboxAmaSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboxAmaCond As System.Windows.Forms.ComboBox
    Friend WithEvents dgvAmazonList As System.Windows.Forms.DataGridView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents lblAmaPageCount As System.Windows.Forms.Label
    Friend WithEvents btnAmaSelectPageGo As System.Windows.Forms.Button
    Friend WithEvents lblAmaCurrentPage As System.Windows.Forms.Label
    Friend WithEvents btnAmaPrev As System.Windows.Forms.Button
    Friend WithEvents btnAmaNext As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents bgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvAffiliList As System.Windows.Forms.DataGridView
    Friend WithEvents wbRakuten As System.Windows.Forms.WebBrowser
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents wbRRanking As System.Windows.Forms.WebBrowser
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents wbAmazon As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tvRakuTravelArea As System.Windows.Forms.TreeView
    Friend WithEvents chkDinner As System.Windows.Forms.CheckBox
    Friend WithEvents chkMorning As System.Windows.Forms.CheckBox
    Friend WithEvents tabRakubooks As System.Windows.Forms.TabPage
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtpCheckOut As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCheckIn As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cboxRTravelAdultNum As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRTracvelUpNum As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRTravelLowNum As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboxRTravelInfantBNum As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRTravelInfantMNum As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRTravelInfantMBNum As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cboxRTravelInfantNum As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cboxRTravelMaxCharge As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRTravelMinChg As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cboxRTravelRoomNum As System.Windows.Forms.ComboBox
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents wbRakuTravel As System.Windows.Forms.WebBrowser
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cboxAmazonKw As System.Windows.Forms.ComboBox
    Friend WithEvents cboxAmazonNgKw As System.Windows.Forms.ComboBox
    Friend WithEvents btnAmazonSrch As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowMorning As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowPension As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRyokan As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowHotel As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowDinner As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowRRankAvaila As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRRankPostage As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRRankTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRRankCredit As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowRakutenCredit As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRakutenAvaila As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRakutenPostage As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowRakutenTax As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowAmaNew As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowAmaUsed As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowAmaAvaila As System.Windows.Forms.CheckBox
    Friend WithEvents btnAmazonNodeRefresh As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents tvAmazonGenreNode As System.Windows.Forms.TreeView
    Friend WithEvents imgListTabIcon As System.Windows.Forms.ImageList
    Friend WithEvents tabBookmark As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents tabConMyList As System.Windows.Forms.TabControl
    Friend WithEvents tabPageRakutenMyList As System.Windows.Forms.TabPage
    Friend WithEvents tabPageAmazonMyList As System.Windows.Forms.TabPage
    Friend WithEvents wbMyList As System.Windows.Forms.WebBrowser
    Friend WithEvents btnRBooksSrch As System.Windows.Forms.Button
    Friend WithEvents btnAddMyListRaku As System.Windows.Forms.Button
    Friend WithEvents btnAddMyListAma As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboxRakuPageNum As System.Windows.Forms.ComboBox
    Friend WithEvents cboxAmaPageNum As System.Windows.Forms.ComboBox
    Friend WithEvents ctmItemUnChkAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabPageRTravelMyList As System.Windows.Forms.TabPage
    Friend WithEvents ctmItemDetailShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslRakuBooks As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents tabPageRBooksMyList As System.Windows.Forms.TabPage
    Friend WithEvents btnRakutenBuy As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAmazonBuy As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboxRBooksPageNum As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddMyListRBooks As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblRBooksPageCount As System.Windows.Forms.Label
    Friend WithEvents btnRBooksSelectPageGo As System.Windows.Forms.Button
    Friend WithEvents lblRBooksCurrentPage As System.Windows.Forms.Label
    Friend WithEvents btnRBooksPrev As System.Windows.Forms.Button
    Friend WithEvents btnRBooksNext As System.Windows.Forms.Button
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowRBooksPostage As System.Windows.Forms.CheckBox
    Friend WithEvents dgvRBooks As System.Windows.Forms.DataGridView
    Friend WithEvents btnRBooksBuy As System.Windows.Forms.Button
    Friend WithEvents wbRBooks As System.Windows.Forms.WebBrowser
    Friend WithEvents btnRRankingBuy As System.Windows.Forms.Button
    Friend WithEvents BtnRTravelReserve As System.Windows.Forms.Button
    Friend WithEvents btnRTravelHotelInfo As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnAddMyListRTravel As System.Windows.Forms.Button
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents btnAmaShowBigImg As System.Windows.Forms.Button
    Friend WithEvents btnRTravelMap As System.Windows.Forms.Button
    Friend WithEvents cboxAmaItemCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents tabRakuBooksSrch As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tvRakuGenreNode As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboxRakuNgKw As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRakuKw As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbtnRSrchNallow As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnRSrchWide As System.Windows.Forms.RadioButton
    Friend WithEvents chkRakuSrchOr As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tboxHighPrice As System.Windows.Forms.TextBox
    Friend WithEvents cboxRakuSort As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboxRakuItemCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tboxLowPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents cboxRBooksAuthor As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRBooksTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cboxRBooksStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRBooksCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents tvRakuBooksGenreNode As System.Windows.Forms.TreeView
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboxRBooksSort As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRBooksSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cboxRBooksPublisher As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents tvRakuCDGenreNode As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cboxRCDSort As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRCDJANCode As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cboxRCDLabel As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRCDArtist As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents cboxRCDStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRCDCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents tvRakuDVDBDGenreNode As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents cboxRDVDJANCode As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cboxRDVDSort As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRDVDLabel As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents cboxRDVDArtist As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRDVDTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cboxRDVDStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRDVDCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents tvRakuGameGenreNode As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents cboxRGameLabel As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents cboxRGameSort As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRGameMakerCode As System.Windows.Forms.ComboBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents cboxRGameHard As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRGameTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents cboxRGameStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRGameCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents tvRakuSoftGenreNode As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox24 As System.Windows.Forms.GroupBox
    Friend WithEvents cboxRSoftLabel As System.Windows.Forms.ComboBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents cboxRSoftSort As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRSoftMakerCode As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents cboxRSoftOS As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRSoftTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents cboxRSoftStock As System.Windows.Forms.ComboBox
    Friend WithEvents cboxRSoftCnt As System.Windows.Forms.ComboBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents btnRakuBooksGenreRefresh As System.Windows.Forms.Button
    Friend WithEvents btnRakuSoftGenreRefresh As System.Windows.Forms.Button
    Friend WithEvents btnRakuGameGenreRefresh As System.Windows.Forms.Button
    Friend WithEvents btnRakuDVDBDGenreRefresh As System.Windows.Forms.Button
    Friend WithEvents btnRakuCDGenreRefresh As System.Windows.Forms.Button
    Friend WithEvents cboxShowRBooksLimited As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewCheckBoxColumn2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewImageColumn4 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewLinkColumn3 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn4 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Image As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents title As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents rakuItemCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RevAve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RevCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents price As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Postage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Url As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents ItemNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents startTime1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents endTime1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Publisher As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shopCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShopURL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Credit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rakutenAvailability As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboxRCDTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctmItemCopyToClpcd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents itemCodeRRanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn22 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents shopCodeRRankingu As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRankingAvailability As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvMyListRBooks As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewImageColumn3 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents hotelNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents hotelNameBack As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents roomName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents planName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents planDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents breakfast As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents breakfastChoice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dinner As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dinnerChoice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stayDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RakuTravelPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelAddress2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelTelNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelFaxNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents routeToHotel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkInTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents checkOutTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelParking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reseaveHotelNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn12 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents reserveURL As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents rakutenPointRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hotelImgURL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents latitude As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents longitude As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvMyListRTravel As System.Windows.Forms.DataGridView
    Friend WithEvents dgvMyListRakuten As System.Windows.Forms.DataGridView
    Friend WithEvents dgvMyListAmazon As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewImageColumn9 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewLinkColumn15 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn128 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn129 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn130 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn131 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn6 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tssGoSoftHomeURL As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmGoSoftHomeURL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssGoToRakuten As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssGoToAmazon As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewLinkColumn1 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmazonAve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmazonTotalReviews As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsedPrice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents amaAvaira As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmazonASIN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn2 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReleaseDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AmazonSalesRank As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AllReviews As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewImageColumn6 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewLinkColumn7 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn66 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn67 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn68 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn69 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn71 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn73 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn8 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn75 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn76 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctmItemDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctmItemChkedDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataGridViewCheckBoxColumn4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewImageColumn5 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewLinkColumn5 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn77 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn118 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn119 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn120 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn121 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn122 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn132 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn133 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn134 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn135 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn136 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn137 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn16 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn138 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn139 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn140 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewImageColumn7 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn78 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn9 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn79 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn81 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn82 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn83 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn84 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn85 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn86 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn87 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn88 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn89 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn90 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn91 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn92 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn93 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn94 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn95 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn96 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn97 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn98 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn99 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewLinkColumn10 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewLinkColumn11 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents DataGridViewTextBoxColumn100 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn101 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn102 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn141 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn142 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnMyList3 As System.Windows.Forms.Button
    Friend WithEvents btnMyList2 As System.Windows.Forms.Button
    Friend WithEvents btnMyList1 As System.Windows.Forms.Button
    Friend WithEvents wbMain As System.Windows.Forms.WebBrowser
    Friend WithEvents tssBrwsDelBkmk As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssBrwsIDPassFill As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmItemCSVExp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmItemBookmarkList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmItemAccountManage As System.Windows.Forms.ToolStripMenuItem
End Class
