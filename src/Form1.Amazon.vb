Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Amazon フィールド "
    ''' <summary>Amazon のルートカテゴリー一覧(MainGenre)を置くフォルダ</summary>
    Public AmaGenreDir As String = Application.StartupPath & "\agenre\"
    ''' <summary>表示中のページ番号</summary>
    Public amaPnavCnt As Integer
#End Region

#Region " Amazon 初期設定 "
    ''' <summary>
    ''' 表示順序の名前と API の値を同じ位置に入れ、MainGenre の各行(SearchIndex・ノードID・名前)を
    ''' カテゴリーツリーのルートにする。Tag は {SearchIndex, ノードID, 展開フラグ}。
    ''' </summary>
    Private Sub Form1_LoadAmazon(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The labels and the API values sit at the same indexes. AmaSrchURLGet reads cboxAmaSortID
        ' by cboxAmaSort's index, so both lists must stay in the same order.
        cboxAmaSort.Items.AddRange(New Object() {"売れている順", "価格の安い順", "価格の高い順", "発売日の新しい順"})
        cboxAmaSortID.Items.AddRange(New Object() {"salesrank", "price", "-price", "-releasedate"})
        cboxAmaSort.SelectedIndex = 0
        Try
            Using sr As New StreamReader(AmaGenreDir & "MainGenre")
                While sr.Peek <> -1
                    Dim nodeArrayInfo() As String = Split(sr.ReadLine, vbTab)
                    ' A line with fewer than three tab-separated fields throws
                    ' IndexOutOfRangeException into the Catch. Nodes added before that line stay
                    ' in the tree.
                    tvAmazonGenreNode.Nodes.Add(nodeArrayInfo(2)).Tag = New Object() {nodeArrayInfo(0), nodeArrayInfo(1), 0}
                End While
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "カテゴリー読み込みエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[AmazonMainGenre Load exError] : " + ex.Message)
        End Try
    End Sub
#End Region

#Region " Amazonノードを TV に表示 "
    ''' <summary>
    ''' 初めて選ばれたノードの子カテゴリーを BrowseNodeLookup で取得して追加する。
    ''' 取得できたときだけフラグを 1 にするので、失敗したノードは次の選択で再取得する。
    ''' </summary>
    Private Sub tvAmazonGenreNode_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvAmazonGenreNode.BeforeSelect
        Dim curTViewNode As TreeNode = e.Node
        ' Tag(2) is compared late-bound. Any nonzero value means the children were already added,
        ' so each node queries the service at most once after it succeeds.
        If curTViewNode.Tag(2) <> 0 Then Exit Sub
        Dim children As List(Of String()) = Nothing
        Dim reqUrl As String = AmazonProductAdvtApi.AmazonBrowseNodeGet.Main(Settings.Instance.AmaAccKey, My.Settings.AmaSecretKey, curTViewNode.Tag(1))
        ' A Nothing URL or a failed read leaves Tag(2) at 0 and adds nothing, so the next
        ' selection tries again.
        If reqUrl Is Nothing OrElse Not AmazonProductAdvtApi.AmazonBrowseNodeAnalyzeExp.AmaReadBrowseNodeXmlDoc(reqUrl, children) Then Exit Sub
        curTViewNode.Tag(2) = 1
        For Each child As String() In children
            ' 子ノードも親の SearchIndex を引き継ぐ
            curTViewNode.Nodes.Add(child(1)).Tag = New Object() {curTViewNode.Tag(0), child(0), 0}
        Next
        ' The node expands only on success, after its children are in place.
        curTViewNode.Expand()
    End Sub
#End Region

#Region " Amazon商品検索 "
    Private Sub btnAmazonSrch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmazonSrch.Click
        AmazonSearch(1)
    End Sub

    Private Sub btnAmaNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmaNext.Click
        ' The page combo holds one item per display page, so its count is the last page number.
        If amaPnavCnt < cboxAmaPageNum.Items.Count Then AmazonSearch(amaPnavCnt + 1)
    End Sub

    Private Sub btnAmaPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmaPrev.Click
        If amaPnavCnt > 1 Then AmazonSearch(amaPnavCnt - 1)
    End Sub

    Private Sub btnAmaSelectPageGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmaSelectPageGo.Click
        ' The items were added as Integers, so SelectedItem converts straight to the page number.
        If cboxAmaPageNum.SelectedItem IsNot Nothing Then AmazonSearch(cboxAmaPageNum.SelectedItem)
    End Sub

    ''' <summary>
    ''' 表示ページ pNum を、取得件数/ページ÷10 回の 10 件ずつの要求で作る。
    ''' 例: 30 件なら pNum=2 で ItemPage 4, 5, 6 を取得し、2 回目からは表の末尾に追加する。
    ''' </summary>
    Private Sub AmazonSearch(ByVal pNum As Integer)
        Dim cPage As Integer, pageCnt As Integer, itemCnt As Integer
        Dim reqUrl As String = ""
        ' The number of 10-item requests per page comes from this. A count of "30" gives 3, "5"
        ' gives 0 and is raised to 1, and non-numeric text gives Val 0 and also ends at 1.
        Dim lpCnt As Integer = Math.Max(1, CInt(Val(cboxAmaItemCnt.Text)) \ 10)
        Dim ngKw As String = cboxAmazonNgKw.Text
        Try
            ' Refresh paints the wait window before the blocking web requests start. The Finally
            ' block closes it even on Exit Sub.
            My.Forms.Msg.Show()
            My.Forms.Msg.Refresh()
            ' The table is cleared before the first request. If the very first URL cannot be
            ' built, the table is left empty and the page labels keep their old values.
            dgvAmazonList.Rows.Clear()
            For i As Integer = 1 To lpCnt
                If AmaSrchURLGet((pNum - 1) * lpCnt + i, reqUrl) = False Then Exit Sub
                ' 最初の要求が失敗したときはページ表示を変えない
                If AmazonProductAdvtApi.AmazonAnalyzeExp.AmaReadXmlDoc(reqUrl, cPage, pageCnt, itemCnt) = False Then
                    ' When a later request fails, the rows already shown stay, and the page labels
                    ' below use the counts from the last successful read.
                    If i = 1 Then Exit Sub
                    Exit For
                End If
                ' 除外キーワードは要求に渡せないので、タイトルに含む商品を表に出さない
                If ngKw <> "" Then AmazonProductAdvtApi.AmazonAnalyzeExp.arrAmaItem.RemoveAll(Function(it) InStr(it.title, ngKw) > 0)
                ' The last argument is False only on the first pass, so later passes add rows to
                ' the end of the table instead of replacing them.
                AmazonProductAdvtApi.AmazonAnalyzeExp.AmaExpFDGV(dgvAmazonList, cPage, pageCnt, itemCnt, i > 1)
                ' cPage reaching pageCnt means the service has no more pages, so the remaining
                ' requests for this display page are skipped.
                If cPage >= pageCnt Then Exit For
            Next
            ' 追加は最後の表示行の後に入るので、絞込みは全要求の後で行う
            CheckShowAmazon()
            ' The display page count uses the total hits over the items per display page. With 95
            ' hits and lpCnt 3, 95/30 rounds up to 4. Zero hits still gives 1 page.
            Dim dispPageCnt As Integer = Math.Max(1, CInt(Math.Ceiling(itemCnt / (10 * lpCnt))))
            amaPnavCnt = pNum
            lblAmaCurrentPage.Text = pNum & "ページ目"
            cboxAmaPageNum.Items.Clear()
            For i As Integer = 1 To dispPageCnt
                cboxAmaPageNum.Items.Add(i)
            Next
            ' pNum must lie between 1 and dispPageCnt here. Otherwise SelectedIndex throws, and
            ' the Catch reports it.
            cboxAmaPageNum.SelectedIndex = pNum - 1
            lblAmaPageCount.Text = "/ " & dispPageCnt & "ページ目に"
            tslAmazon.Text = "ヒット数:" & itemCnt & "件 "
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Amazon検索メインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[Amazon LoopSrchMain exError] : " + ex.Message)
        Finally
            My.Forms.Msg.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 検索条件から ItemPage の署名付き ItemSearch URL を作る。ノード未選択などの例外は
    ''' 表示して False を返す。
    ''' </summary>
    Private Function AmaSrchURLGet(ByVal itemPage As Integer, ByRef amaReqXml As String) As Boolean
        Dim urlMadeFlg As Boolean = False
        Try
            ' Each search adds a new keyword to the combo's history, even if the request later
            ' fails.
            Dim keyword As String = KeepInHistory(cboxAmazonKw)
            Dim nodeTag() As Object = tvAmazonGenreNode.SelectedNode.Tag
            Dim condition As String
            ' The displayed condition label maps to the API's condition value. Any text not
            ' listed, including an empty one, searches "All".
            Select Case cboxAmaCond.Text
                Case "新品"
                    condition = "New"
                Case "中古"
                    condition = "Used"
                Case "収集品"
                    condition = "Collectible"
                Case "修理品"
                    condition = "Refurbished"
                Case Else ' 全ての商品
                    condition = "All"
            End Select
            ' 最高価格(TextBox2)が最低価格(TextBox3)より前の引数
            amaReqXml = AmazonProductAdvtApi.PAAPI.Main(Settings.Instance.AmaAccKey, My.Settings.AmaSecretKey, Settings.Instance.AmaAssID, _
                                   keyword, condition, "", TextBox2.Text, TextBox3.Text, "ItemSearch", _
                                   "ItemAttributes,Images,Offers,Reviews", nodeTag(0), nodeTag(1), _
                                   cboxAmaSortID.Items(cboxAmaSort.SelectedIndex), itemPage)
            ' A Nothing URL leaves urlMadeFlg False without showing a message.
            If amaReqXml Is Nothing Then Exit Try
            urlMadeFlg = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[Amazon ItemGet exError] : " + ex.Message)
        End Try
        Return urlMadeFlg
    End Function
#End Region

#Region " Amazon絞込み表示 "
    ''' <summary>
    ''' 在庫(列9: ×・○(新)・○(中)・○)で dgvAmazonList の行を表示・非表示にする
    ''' </summary>
    Public Sub CheckShowAmazon()
        For Each row As DataGridViewRow In dgvAmazonList.Rows
            If row.IsNewRow Then Continue For
            ' CStr turns an empty cell into Nothing, and Nothing compares equal to "" here, so
            ' such a row matches none of the stock marks.
            Dim stock As String = CStr(row.Cells(9).Value)
            ' Each checked box adds one reason to hide a row. With only chkShowAmaNew checked,
            ' "○(中)" and "×" are hidden while "○" and "○(新)" stay visible. With every box checked,
            ' only "○" remains.
            row.Visible = Not ((chkShowAmaAvaila.Checked AndAlso stock = "×") OrElse _
                               (chkShowAmaNew.Checked AndAlso stock <> "○" AndAlso stock <> "○(新)") OrElse _
                               (chkShowAmaUsed.Checked AndAlso stock <> "○" AndAlso stock <> "○(中)"))
        Next
    End Sub

    Private Sub chkShowAma_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowAmaAvaila.CheckedChanged, chkShowAmaNew.CheckedChanged, chkShowAmaUsed.CheckedChanged
        CheckShowAmazon()
    End Sub
#End Region

#Region " Amazon商品詳細・購入・マイリスト "
    Private Sub btnAmaShowBigImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmaShowBigImg.Click
        ' PreviewBrowser は1インスタンスで1回しか表示できないので毎回作る
        Dim preview As New PreviewBrowser
        ' AmazonBigImgURL holds whatever value it was last given, so the preview shows the image
        ' of the last item that set it.
        preview.ShowImageURL(AmazonBigImgURL)
        preview.Show()
    End Sub

    Private Sub btnAmazonBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmazonBuy.Click
        ' ShowInBrowserTab does nothing while the URL is empty or Nothing.
        ShowInBrowserTab(AmazonItemAccessURL)
    End Sub

    Private Sub btnAddMyListAma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMyListAma.Click
        ' The Amazon my-list grid must have at least as many columns as dgvAmazonList, because
        ' values are copied by column index.
        AddCheckedRowsToMyList(dgvAmazonList, dgvMyListAmazon)
    End Sub
#End Region

End Class
