Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 楽天市場 フィールド "
    ''' <summary>楽天ウェブサービスの REST エンドポイント(末尾の "?" に引数を続ける)</summary>
    Public Const RakuReqBaseURL As String = "http://api.rakuten.co.jp/rws/2.0/rest?"
    Public Const RakuItemSrchAPIVer As String = "2009-04-15"
    Public Const RakuGenreSrchAPIVer As String = "2007-04-11"
    Public Const RakuRankingAPIVer As String = "2009-04-15"
    ''' <summary>楽天市場タブで表示中のページ番号(未検索なら 0)</summary>
    Public rakuPnavCnt As Integer
#End Region

#Region " 楽天市場 起動時 "
    Private Sub Form1_RakutenLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadRakuGenreTrees()
        If Not rbtnRRankGenre.Checked AndAlso Not rbtnRRankAgeSex.Checked Then rbtnRRankGenre.Checked = True
        RRankModeApply()
    End Sub
#End Region

#Region " 楽天市場ジャンルツリー "
    ''' <summary>
    ''' Fills the root nodes of tvRakuGenreNode and tvRRankGenreNode from RakuGenreDir's MainGenre
    ''' (one "id&lt;TAB&gt;name" line each; the first line is 0, 総合(全ジャンル), which searches all
    ''' genres and is selected). Without the file the trees stay empty and btnRakuGenreRefresh is
    ''' shown, so that a first run can fetch the genres.
    ''' </summary>
    Public Sub LoadRakuGenreTrees()
        For Each tv As TreeView In New TreeView() {tvRakuGenreNode, tvRRankGenreNode}
            GenreTreeRootLoad(tv, RakuGenreDir & "MainGenre", btnRakuGenreRefresh)
            If tv.Nodes.Count > 0 Then tv.SelectedNode = tv.Nodes(0)
        Next
    End Sub

    ''' <summary>
    ''' Loads a node's children from the file named after its genre id, as the game tree does.
    ''' </summary>
    Private Sub tvRakuGenreNode_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvRakuGenreNode.BeforeSelect, tvRRankGenreNode.BeforeSelect
        GenreTreeNodeOpen(e.Node, RakuGenreDir)
    End Sub

    Private Sub btnRakuGenreRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuGenreRefresh.Click
        Try
            ' rakutenGenreGetMain writes into the folder but does not create it.
            Directory.CreateDirectory(RakuGenreDir)
        Catch ex As Exception
            Trace("[RakutenGenreDir Create exError] : " & ex.Message)
        End Try
        RakutenWebServiceAPI.RakutenGenreIDSrch.rakutenGenreGetMain(RakuReqBaseURL, RakuGenreSrchAPIVer, RakuGenreDir, tabConMain)
        LoadRakuGenreTrees()
    End Sub
#End Region

#Region " 楽天市場検索 "
    Private Sub btnAffliliSrch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAffliliSrch.Click
        ' A new search forgets the previous one's pages, so that paging after a failed search does
        ' nothing.
        rakuPnavCnt = 0
        cboxRakuPageNum.Items.Clear()
        tslRakuten.Text = "ヒット数:0件 "
        RakutenSearchStart(1)
    End Sub

    Private Sub btnRakuNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuNext.Click
        If rakuPnavCnt < 1 OrElse rakuPnavCnt >= cboxRakuPageNum.Items.Count Then Exit Sub
        RakutenSearchStart(rakuPnavCnt + 1)
    End Sub

    Private Sub btnRakuPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuPrev.Click
        If rakuPnavCnt <= 1 Then Exit Sub
        RakutenSearchStart(rakuPnavCnt - 1)
    End Sub

    Private Sub btnRakuSelectPageGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuSelectPageGo.Click
        If cboxRakuPageNum.SelectedItem Is Nothing Then Exit Sub
        RakutenSearchStart(CInt(cboxRakuPageNum.SelectedItem))
    End Sub

    ''' <summary>
    ''' Shows Msg, empties the grid, searches page pNum with the tab's current conditions and
    ''' closes Msg.
    ''' </summary>
    Private Sub RakutenSearchStart(ByVal pNum As Integer)
        My.Forms.Msg.lblSearching.Text = "検索中です･･･"
        My.Forms.Msg.Show()
        My.Forms.Msg.Refresh()
        Try
            dgvAffiliList.Rows.Clear()
            RakutenSearch(pNum)
        Finally
            My.Forms.Msg.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 5 to 30 items make one request of that many; 40, 60, 80 and 100 make 2 to 5 requests of 20.
    ''' With no count selected, one request of 20.
    ''' </summary>
    Private Sub RakutenSearch(ByVal pNum As Integer)
        Dim itemCnt As String = If(cboxRakuItemCnt.SelectedItem, "20").ToString()
        Select Case itemCnt
            Case "40" ' 40本検索 2ページ繰りかえし
                RakutenSrchLoopMain(pNum, 2, 20)
            Case "60" ' 60本検索 3ページ繰りかえし
                RakutenSrchLoopMain(pNum, 3, 20)
            Case "80" ' 80本検索 4ページ繰りかえし
                RakutenSrchLoopMain(pNum, 4, 20)
            Case "100" ' 100本検索 5ページ繰りかえし
                RakutenSrchLoopMain(pNum, 5, 20)
            Case Else ' 5～30本検索(1回のみ)
                RakutenSrchLoopMain(pNum, 1, CInt(itemCnt))
        End Select
    End Sub

    ''' <summary>
    ''' Fetches lpCnt consecutive service pages of hits items for displayed page pNum, appending
    ''' each to dgvAffiliList, then rebuilds the page list and hit count. Displayed page pNum covers
    ''' service pages lpCnt*(pNum-1)+1 to lpCnt*pNum; the passes stop at the service's last page.
    ''' </summary>
    Private Sub RakutenSrchLoopMain(ByVal pNum As Integer, ByVal lpCnt As Integer, ByVal hits As Integer)
        Dim hitCnt As Integer, firstID As Integer, pageNo As Integer, _
        endNo As Integer, pageCount As Integer, pageHits As Integer
        Dim reqUrl As String = ""
        Try
            Dim offset As Integer = lpCnt * (pNum - 1)
            For i As Integer = 1 To lpCnt
                If RakuItemSrchURLGet(hits, offset + i, reqUrl) = False Then Exit Sub
                If RakutenWebServiceAPI.RakutenItemAnalyzeExp.RakuItemReadXmlDoc(reqUrl, hitCnt, pageNo, firstID, endNo, pageHits, pageCount) = False Then
                    ' Items read before a failure are not shown.
                    RakutenWebServiceAPI.RakutenItemAnalyzeExp.arrRakuItem.Clear()
                    Exit Sub
                End If
                RakutenWebServiceAPI.RakutenItemAnalyzeExp.RakuItemExpFDGV(dgvAffiliList)
                If offset + i >= pageCount Then Exit For
            Next
            If lpCnt > 1 Then
                ' The service counts pages of 20; the tab counts pages of 20 * lpCnt.
                pageCount = Math.Max(1, CInt(Math.Ceiling(hitCnt / (20 * lpCnt))))
                pageNo = pNum
            End If
            rakuPnavCnt = pageNo
            lblRakuCurrentPage.Text = pageNo & "ページ目"
            cboxRakuPageNum.Items.Clear()
            For i As Integer = 1 To pageCount
                cboxRakuPageNum.Items.Add(i)
            Next
            cboxRakuPageNum.SelectedIndex = pageNo - 1
            lblRakuPageCount.Text = "/ " & pageCount & "ページ目に"
            tslRakuten.Text = "ヒット数:" & hitCnt & "件 "
        Catch ex As Exception
            MessageBox.Show(ex.Message, "楽天市場検索メインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[Rakuten LoopSrchMain exError] : " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the ItemSearch request from the tab's controls. Keywords are kept in their combos'
    ''' lists. Without a selected genre node it shows the error and returns False.
    ''' </summary>
    Private Function RakuItemSrchURLGet(ByVal hits As Integer, ByVal pNum As Integer, ByRef rakuReqXml As String) As Boolean
        Dim urlMadeFlg As Boolean = False
        Try
            Dim WSearchKw As String = KeepInHistory(cboxRakuKw)
            Dim WSearchNgKw As String = KeepInHistory(cboxRakuNgKw)
            Dim orFlag As Integer = If(chkRakuSrchOr.Checked, 1, 0)
            Dim srchField As Integer = If(rbtnRSrchNallow.Checked, 1, 0)
            Dim genreCodeText As String = Me.tvRakuGenreNode.SelectedNode.Tag(0).ToString
            If RakutenSrchQueryHelper.RakuSrchUrlMake(RakuReqBaseURL, rAffiliID, RakuItemSrchAPIVer, _
                                                     RakutenDevID, WSearchKw, _
                                                     WSearchNgKw, orFlag, _
                                                     hits, _
                                                     tboxLowPrice.Text.Trim, tboxHighPrice.Text.Trim, _
                                                     srchField, genreCodeText, _
                                                     cboxRakuSort.SelectedItem, pNum, _
                                                     rakuReqXml) = False Then Exit Try
            urlMadeFlg = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[Rakuten ItemGet exError] : " + ex.Message)
        End Try
        Return urlMadeFlg
    End Function
#End Region

#Region " 楽天市場 詳細・購入・マイリスト "
    Private Sub btnRakutenBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakutenBuy.Click
        ShowInBrowserTab(RakutenItemAccessURL)
    End Sub

    Private Sub btnAddMyListRaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMyListRaku.Click
        AddCheckedRowsToMyList(dgvAffiliList, dgvMyListRakuten)
    End Sub
#End Region

#Region " 楽天市場絞込み表示 "
    ''' <summary>
    ''' 税込(列8)・送料込(列9)・カード決済(列18)・販売可能(列21)で dgvAffiliList の行を表示・非表示にする
    ''' </summary>
    Public Sub CheckShowRakuten()
        ShowRowsByShopFlags(dgvAffiliList, chkShowRakutenTax, chkShowRakutenPostage, chkShowRakutenCredit, 18, chkShowRakutenAvaila, 21)
    End Sub

    Private Sub chkShowRakuten_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowRakutenTax.CheckedChanged, chkShowRakutenPostage.CheckedChanged, chkShowRakutenCredit.CheckedChanged, chkShowRakutenAvaila.CheckedChanged
        CheckShowRakuten()
    End Sub
#End Region

#Region " 楽天ランキング取得 "
    Private Sub rbtnRRank_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtnRRankGenre.CheckedChanged, rbtnRRankAgeSex.CheckedChanged
        RRankModeApply()
    End Sub

    ''' <summary>Enables the genre tree or the age/sex group, whichever the ranking kind uses.</summary>
    Private Sub RRankModeApply()
        GroupBox3.Enabled = Not rbtnRRankAgeSex.Checked
        gboxRRankAgeSex.Enabled = rbtnRRankAgeSex.Checked
    End Sub

    ''' <summary>
    ''' The ItemRanking request: by the selected genre (none, or 0, gives the overall ranking), or
    ''' by age (10代…50代以上 = 10…50) and sex (男性 0, 女性 1). 指定なし/指定しない send nothing.
    ''' </summary>
    Public Function RakuRankingUrlMake() As String
        Dim devID As String = If(String.IsNullOrEmpty(RakutenDevID), "YOUR_DEVELOPER_ID", RakutenDevID)
        Dim url As String = RakuReqBaseURL & "developerId=" & Uri.EscapeDataString(devID) & _
                            "&affiliateId=" & Uri.EscapeDataString(If(rAffiliID, "")) & _
                            "&operation=ItemRanking&version=" & RakuRankingAPIVer
        If rbtnRRankAgeSex.Checked Then
            Select Case CStr(cboxRRankAge.SelectedItem)
                Case "10代" : url &= "&age=10"
                Case "20代" : url &= "&age=20"
                Case "30代" : url &= "&age=30"
                Case "40代" : url &= "&age=40"
                Case "50代以上" : url &= "&age=50"
            End Select
            Select Case CStr(cboxRRankSex.SelectedItem)
                Case "男性" : url &= "&sex=0"
                Case "女性" : url &= "&sex=1"
            End Select
        ElseIf tvRRankGenreNode.SelectedNode IsNot Nothing Then
            Dim genreId As String = tvRRankGenreNode.SelectedNode.Tag(0).ToString
            If genreId <> "0" Then url &= "&genreId=" & Uri.EscapeDataString(genreId)
        End If
        Return url
    End Function

    Private Sub btnRRankGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRRankGet.Click
        Dim url As String = RakuRankingUrlMake()
        My.Forms.Msg.lblSearching.Text = "ランキングを取得中です･･･"
        My.Forms.Msg.Show()
        My.Forms.Msg.Refresh()
        Try
            dgvRRank.Rows.Clear()
            lblRRankingStatus.Text = ""
            If RakutenWebServiceAPI.RakutenRankingAnalyzeExp.RakuRankingReadXmlDoc(url, New Xml.XmlDocument) Then
                RakutenWebServiceAPI.RakutenRankingAnalyzeExp.RakuRankingExpFDGV(dgvRRank)
            Else
                ' Items read before a failure are not shown.
                RakutenWebServiceAPI.RakutenRankingAnalyzeExp.arrRakuRankItem.Clear()
            End If
        Finally
            My.Forms.Msg.Close()
        End Try
    End Sub

    Private Sub btnRRankingBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRRankingBuy.Click
        ShowInBrowserTab(RRankingItemAccessURL)
    End Sub
#End Region

#Region " 楽天ランキング絞込み表示 "
    ''' <summary>
    ''' 税込(列8)・送料込(列9)・カード決済(列16)・販売可能(列20)で dgvRRank の行を表示・非表示にする
    ''' </summary>
    Public Sub CheckShowRRanking()
        ShowRowsByShopFlags(dgvRRank, chkShowRRankTax, chkShowRRankPostage, chkShowRRankCredit, 16, chkShowRRankAvaila, 20)
    End Sub

    ''' <summary>
    ''' チェックした条件(税込=列8が「込」、送料込=列9が「込」、カード決済・販売可能=その列が 1)に
    ''' 合わない行を隠し、合う行を表示する
    ''' </summary>
    Private Sub ShowRowsByShopFlags(ByVal dgv As DataGridView, ByVal tax As CheckBox, ByVal postage As CheckBox, _
                                    ByVal credit As CheckBox, ByVal creditCol As Integer, ByVal availa As CheckBox, ByVal availaCol As Integer)
        For Each row As DataGridViewRow In dgv.Rows
            If row.IsNewRow Then Continue For
            row.Visible = Not ((tax.Checked AndAlso CStr(row.Cells(8).Value) <> "込") OrElse _
                               (postage.Checked AndAlso CStr(row.Cells(9).Value) <> "込") OrElse _
                               (credit.Checked AndAlso CStr(row.Cells(creditCol).Value) <> "1") OrElse _
                               (availa.Checked AndAlso CStr(row.Cells(availaCol).Value) <> "1"))
        Next
    End Sub

    Private Sub chkShowRRank_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowRRankTax.CheckedChanged, chkShowRRankPostage.CheckedChanged, chkShowRRankCredit.CheckedChanged, chkShowRRankAvaila.CheckedChanged
        CheckShowRRanking()
    End Sub
#End Region

End Class
