Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Filed "
    ''' <summary>本・CD・DVD/BD の検索で表示したページ番号</summary>
    Public rakuBooksPnavCnt As Integer
    ''' <summary>tabRakuBooksSrch のページ順の種別</summary>
    Private ReadOnly RakuBooksCategories() As String = {"Books", "CD", "DVD/BD", "Game", "Software"}
#End Region

#Region " 楽天ブックス ジャンルツリーの読み込み "
    ''' <summary>
    ''' The folder names on disk differ from the category names; "DVD_BD" stands for "DVD/BD".
    ''' </summary>
    Private Sub Form1_LoadRakuBooks(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GenreTreeRootLoad(tvRakuBooksGenreNode, RakuGenreDir + "Books\MainGenre", btnRakuBooksGenreRefresh)
        GenreTreeRootLoad(tvRakuCDGenreNode, RakuGenreDir + "CD\MainGenre", btnRakuCDGenreRefresh)
        GenreTreeRootLoad(tvRakuDVDBDGenreNode, RakuGenreDir + "DVD_BD\MainGenre", btnRakuDVDBDGenreRefresh)
        GenreTreeRootLoad(tvRakuGameGenreNode, RakuGenreDir + "Game\MainGenre", btnRakuGameGenreRefresh)
        GenreTreeRootLoad(tvRakuSoftGenreNode, RakuGenreDir + "Software\MainGenre", btnRakuSoftGenreRefresh)
    End Sub

#End Region

#Region " 楽天ブックス・CD・DVD/BDノードをTVに表示 "
    Private Sub tvRakuBooksGenreNode_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvRakuBooksGenreNode.BeforeSelect
        ' Each tree passes the folder of its own kind, so GenreTreeNodeOpen reads child files from
        ' the matching folder.
        GenreTreeNodeOpen(e.Node, RakuGenreDir + "Books\")
    End Sub

    Private Sub tvRakuCDGenreNode_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvRakuCDGenreNode.BeforeSelect
        GenreTreeNodeOpen(e.Node, RakuGenreDir + "CD\")
    End Sub

    Private Sub tvRakuDVDBDGenreNode_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvRakuDVDBDGenreNode.BeforeSelect
        GenreTreeNodeOpen(e.Node, RakuGenreDir + "DVD_BD\")
    End Sub
#End Region

#Region " 楽天ブックス ジャンル更新 "
    Private Sub btnRakuBooksGenreRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuBooksGenreRefresh.Click
        ' The tree is rebuilt after the genres are fetched. GenreTreeRootLoad hides the refresh
        ' button once MainGenre exists.
        RakutenWebServiceAPI.RakutenGenreIDSrch.rakutenBooksGenreGetMain("Books", tabConMain)
        GenreTreeRootLoad(tvRakuBooksGenreNode, RakuGenreDir + "Books\MainGenre", btnRakuBooksGenreRefresh)
    End Sub

    Private Sub btnRakuCDGenreRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuCDGenreRefresh.Click
        RakutenWebServiceAPI.RakutenGenreIDSrch.rakutenBooksGenreGetMain("CD", tabConMain)
        GenreTreeRootLoad(tvRakuCDGenreNode, RakuGenreDir + "CD\MainGenre", btnRakuCDGenreRefresh)
    End Sub

    Private Sub btnRakuDVDBDGenreRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuDVDBDGenreRefresh.Click
        ' The API kind is "DVD/BD" with a slash, while the folder reloaded just after is "DVD_BD".
        RakutenWebServiceAPI.RakutenGenreIDSrch.rakutenBooksGenreGetMain("DVD/BD", tabConMain)
        GenreTreeRootLoad(tvRakuDVDBDGenreNode, RakuGenreDir + "DVD_BD\MainGenre", btnRakuDVDBDGenreRefresh)
    End Sub

    Private Sub btnRakuGameGenreRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuGameGenreRefresh.Click
        RakutenWebServiceAPI.RakutenGenreIDSrch.rakutenBooksGenreGetMain("Game", tabConMain)
        GenreTreeRootLoad(tvRakuGameGenreNode, RakuGenreDir + "Game\MainGenre", btnRakuGameGenreRefresh)
    End Sub

    Private Sub btnRakuSoftGenreRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRakuSoftGenreRefresh.Click
        RakutenWebServiceAPI.RakutenGenreIDSrch.rakutenBooksGenreGetMain("Software", tabConMain)
        GenreTreeRootLoad(tvRakuSoftGenreNode, RakuGenreDir + "Software\MainGenre", btnRakuSoftGenreRefresh)
    End Sub
#End Region

#Region " 楽天ブックス 検索・ページ移動 "
    Private Sub btnRBooksSrch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRBooksSrch.Click
        ' The selected tab's index chooses the kind, so tabRakuBooksSrch's pages must stay in the
        ' same order as RakuBooksCategories. Next, Prev and Go keep using this kind until the next
        ' search.
        RakuBooksCurrentCategory = RakuBooksCategories(tabRakuBooksSrch.SelectedIndex)
        RakuBooksSrchPage(1)
    End Sub

    Private Sub btnRBooksNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRBooksNext.Click
        ' The counter belongs to the kind last searched, not the tab showing now.
        If RakuBooksPnavCntGet() < cboxRBooksPageNum.Items.Count Then RakuBooksSrchPage(RakuBooksPnavCntGet() + 1)
    End Sub

    Private Sub btnRBooksPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRBooksPrev.Click
        If RakuBooksPnavCntGet() > 1 Then RakuBooksSrchPage(RakuBooksPnavCntGet() - 1)
    End Sub

    Private Sub btnRBooksSelectPageGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRBooksSelectPageGo.Click
        ' The items were added as Integers, so SelectedItem converts straight to the page number.
        If cboxRBooksPageNum.SelectedIndex >= 0 Then RakuBooksSrchPage(cboxRBooksPageNum.SelectedItem)
    End Sub

    ''' <summary>
    ''' 検索中の種別(RakuBooksCurrentCategory)の pNum ページ目を検索し、dgvRBooks に表示する
    ''' </summary>
    Private Sub RakuBooksSrchPage(ByVal pNum As Integer)
        My.Forms.Msg.Show()
        ' The table is cleared once here. Every search pass then writes into the empty table.
        dgvRBooks.Rows.Clear()
        Select Case RakuBooksCurrentCategory
            Case "Game"
                RakutenGameSearch(pNum)
            Case "Software"
                RakutenSoftSearch(pNum)
            Case Else
                ' "Books", "CD" and "DVD/BD" all go through RakutenBooksSearch, which picks the
                ' count combo and reader from the kind.
                RakutenBooksSearch(pNum)
        End Select
        My.Forms.Msg.Close()
    End Sub

    ''' <summary>検索中の種別で表示したページ番号</summary>
    Private Function RakuBooksPnavCntGet() As Integer
        ' Books, CD and DVD/BD share rakuBooksPnavCnt, because RakutenBooksSrchLoopMain always
        ' passes that field.
        Select Case RakuBooksCurrentCategory
            Case "Game"
                Return rakuGamePnavCnt
            Case "Software"
                Return rakuSoftPnavCnt
        End Select
        Return rakuBooksPnavCnt
    End Function
#End Region

#Region " 楽天ブックス・CD・DVD/BD検索スタート "
    ''' <summary>
    ''' RakutenGameSearch と同じ件数の扱いで、RakuBooksCurrentCategory の種別("Books"・"CD"・
    ''' "DVD/BD")を検索する
    ''' </summary>
    Private Sub RakutenBooksSearch(ByVal pNum As Integer)
        Dim cboxCnt As ComboBox = cboxRBooksCnt
        ' The count combo belongs to the kind: CD and DVD/BD have their own, and anything else
        ' uses the book combo.
        If RakuBooksCurrentCategory = "CD" Then cboxCnt = cboxRCDCnt
        If RakuBooksCurrentCategory = "DVD/BD" Then cboxCnt = cboxRDVDCnt
        ' The selected item is compared with the listed strings. Counts of 40 to 100 become that
        ' many 20-item requests per display page.
        Select Case cboxCnt.SelectedItem
            Case "40" ' 40本検索 2ページ繰りかえし
                RakutenBooksSrchLoopMain(pNum, 2, 20)
            Case "60" ' 60本検索 3ページ繰りかえし
                RakutenBooksSrchLoopMain(pNum, 3, 20)
            Case "80" ' 80本検索 4ページ繰りかえし
                RakutenBooksSrchLoopMain(pNum, 4, 20)
            Case "100" ' 100本検索 5ページ繰りかえし
                RakutenBooksSrchLoopMain(pNum, 5, 20)
            Case Else ' 20本検索（1回のみ）
                ' Any other choice makes a single request, and the selected item itself is passed
                ' as the per-request hit count.
                RakutenBooksSrchLoopMain(pNum, 1, cboxCnt.SelectedItem)
        End Select
    End Sub
#End Region

#Region " 楽天ブックス・CD・DVD/BD検索メインループ "
    ''' <summary>
    ''' Same paging rules as RakutenGameSrchLoopMain, with the request and reader of the kind in
    ''' RakuBooksCurrentCategory and rakuBooksPnavCnt. hits is the hit count of a single pass.
    ''' </summary>
    Private Sub RakutenBooksSrchLoopMain(ByVal pNum As Integer, ByVal lpCnt As Integer, ByVal hits As Integer)
        Dim hitCnt As Integer, firstID As Integer, pageNo As Integer, _
        endNo As Integer, pageCount As Integer
        Dim reqUrl As String = ""
        Dim pageOffset As Integer = 0
        Dim nextFlg As Boolean = False
        Try
            ' A single pass requests display page pNum directly with hits items. The service's
            ' page number and page count are used as they come.
            If lpCnt = 1 Then
                If RakuBooksKindSrchURLGet(hits, pNum, reqUrl) = False Then
                    '要素がなし（0件hit）ならメッセージClose
                    My.Forms.Msg.lblSearching.Text = ""
                    My.Forms.Msg.Close()
                    Exit Sub
                End If
                ' A failed read leaves the table empty and the page labels and combo unchanged.
                If RakuBooksKindReadXmlDoc(reqUrl, hitCnt, pageNo, firstID, endNo, hits, pageCount) = False Then Exit Sub
                ' nextFlg stays False on the single pass.
                RakutenBooksNavigationShow(nextFlg, pageCount, pageNo, firstID, endNo, hitCnt, Me.rakuBooksPnavCnt)
            Else
                ' Service pages are numbered so that display page pNum covers lpCnt consecutive
                ' pages. With lpCnt 3 and pNum 2, the offset is 3 and requests go to pages 4, 5
                ' and 6. For pNum 1 the formula would also give 0.
                If pNum >= 2 Then pageOffset = (lpCnt * pNum) - lpCnt
                ' 繰り返し取得と処理をlpCnt回繰り返し
                For i As Integer = 1 To lpCnt
                    ' nextFlg is True on every pass, including the first, so the writer gets the
                    ' same flag for every multi-pass request.
                    nextFlg = True
                    '20件ずつ検索・取得
                    If RakuBooksKindSrchURLGet(20, pageOffset + i, reqUrl) = False Then Exit Sub
                    ' A failure in the middle exits without updating the page labels, though rows
                    ' from earlier passes stay in the table.
                    If RakuBooksKindReadXmlDoc(reqUrl, hitCnt, pageNo, firstID, endNo, hits, pageCount) = False Then Exit Sub
                    ' 最後に見直し、最終ページを更新
                    Dim lastFlg As Boolean = (i = lpCnt OrElse pageOffset + i >= pageCount)
                    If lastFlg Then
                        ' The service page count is replaced by the display page count. With 95
                        ' hits and lpCnt 3, 95/60 rounds up to 2, and pageNo becomes pNum.
                        pageCount = CInt(Math.Ceiling(hitCnt / (20 * lpCnt)))
                        pageNo = pNum
                        ' Zero hits gives 0 pages. Both assignments belong to the single-line If,
                        ' so the display shows page 1 of 1.
                        If pageCount < 1 Then pageCount = 1 : pageNo = 1
                    End If
                    ' Rows are written after every pass. On passes before the last, the writer
                    ' still gets the service's own page number and page count.
                    RakutenBooksNavigationShow(nextFlg, pageCount, pageNo, firstID, endNo, hitCnt, Me.rakuBooksPnavCnt)
                    If lastFlg Then Exit For
                Next
            End If
            lblRBooksCurrentPage.Text = pageNo & "ページ目"
            cboxRBooksPageNum.Items.Clear()
            For i As Integer = 1 To pageCount
                Me.cboxRBooksPageNum.Items.Add(i)
            Next
            ' pageNo must lie between 1 and pageCount here. Otherwise SelectedIndex throws, and
            ' the Catch reports it.
            cboxRBooksPageNum.SelectedIndex = pageNo - 1
            lblRBooksPageCount.Text = "/ " & pageCount & "ページ目に"
            tslRakuBooks.Text = "ヒット数:" & hitCnt & "件 "
        Catch ex As Exception
            MessageBox.Show(ex.Message, "楽天書籍検索メインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenBooks LoopSrchMain exError] : " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only "Books" and "CD" are matched. Any other kind, including "DVD/BD", builds a DVD/BD URL.
    ''' </summary>
    Private Function RakuBooksKindSrchURLGet(ByVal hits As Integer, ByVal pNum As Integer, ByRef rakuReqXml As String) As Boolean
        Select Case RakuBooksCurrentCategory
            Case "Books"
                Return RakuBooksSrchURLGet(hits, pNum, rakuReqXml)
            Case "CD"
                Return RakuCDSrchURLGet(hits, pNum, rakuReqXml)
        End Select
        Return RakuDVDBDSrchURLGet(hits, pNum, rakuReqXml)
    End Function

    ''' <summary>
    ''' The reader is chosen by the same rule as the URL builder. The two must stay paired, or the
    ''' reply is read with the wrong parser.
    ''' </summary>
    Private Function RakuBooksKindReadXmlDoc(ByVal reqUrl As String, ByRef cnt As Integer, ByRef pageNo As Integer, ByRef firstCnt As Integer, _
                                             ByRef lastCnt As Integer, ByRef hitsCnt As Integer, ByRef pageCount As Integer) As Boolean
        Select Case RakuBooksCurrentCategory
            Case "Books"
                Return RakutenWebServiceAPI.RakutenBooksAnalyzeExp.RakuBooksReadXmlDoc(reqUrl, cnt, pageNo, firstCnt, lastCnt, hitsCnt, pageCount)
            Case "CD"
                Return RakutenWebServiceAPI.RakutenCDAnalyzeExp.RakuCDReadXmlDoc(reqUrl, cnt, pageNo, firstCnt, lastCnt, hitsCnt, pageCount)
        End Select
        Return RakutenWebServiceAPI.RakutenDVDBDAnalyzeExp.RakuDVDBDReadXmlDoc(reqUrl, cnt, pageNo, firstCnt, lastCnt, hitsCnt, pageCount)
    End Function
#End Region

#Region " 楽天ブックス 詳細・購入・マイリスト "
    Private Sub btnRBooksBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRBooksBuy.Click
        ShowInBrowserTab(RBooksItemAccessURL)
    End Sub

    Private Sub btnAddMyListRBooks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMyListRBooks.Click
        AddCheckedRowsToMyList(dgvRBooks, dgvMyListRBooks)
    End Sub
#End Region

#Region " 楽天ブックス検索結果表示 "
    ''' <summary>
    ''' 読み込んだ検索結果を、検索中の種別の出力処理で dgvRBooks に書き出す。
    ''' pnavCnt には表示したページ番号が入る。
    ''' </summary>
    Private Sub RakutenBooksNavigationShow(ByVal nextFlg As Boolean, ByVal pageCount As Integer, ByVal pageNo As Integer, _
                                           ByVal firstID As Integer, ByVal endNo As Integer, ByVal hitCnt As Integer, ByRef pnavCnt As Integer)
        Select Case RakuBooksCurrentCategory
            Case "Books"
                RakutenWebServiceAPI.RakutenBooksAnalyzeExp.RakuBooksExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
            Case "CD"
                RakutenWebServiceAPI.RakutenCDAnalyzeExp.RakuCDExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
            Case "DVD/BD"
                RakutenWebServiceAPI.RakutenDVDBDAnalyzeExp.RakuDVDBDExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
            Case "Game"
                RakutenWebServiceAPI.RakutenGameAnalyzeExp.RakuGameExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
            Case "Software"
                RakutenWebServiceAPI.RakutenSoftAnalyzeExp.RakuSoftExpFDGV(dgvRBooks, pageNo, firstID, endNo, hitCnt, pageCount, nextFlg)
        End Select
        ' pnavCnt is ByRef, so the caller's counter holds the page just written. The loop always
        ' passes Me.rakuBooksPnavCnt.
        pnavCnt = pageNo
    End Sub
#End Region

#Region " 楽天パッケージソフト検索 "
    ''' <summary>
    ''' Same rules as the game query builder. It uses the software controls and the
    ''' "BooksSoftwareSearch" search type; the OS goes in the os slot.
    ''' </summary>
    Private Function RakuSoftSrchURLGet(ByVal hits As Integer, ByVal pNum As Integer, ByRef rakuReqXml As String) As Boolean
        Dim urlMadeFlg As Boolean = False
        Try
            Dim WSearchTitle As String = KeepInHistory(cboxRSoftTitle)
            Dim WSearchOS As String = KeepInHistory(cboxRSoftOS)
            Dim WSearchLabel As String = KeepInHistory(cboxRSoftLabel)
            Dim WSearchMakerCode As String = KeepInHistory(cboxRSoftMakerCode)
            ' With no genre selected, SelectedNode is Nothing. The exception goes to the Catch,
            ' and the function returns False.
            Dim genreCodeText As String = Me.tvRakuSoftGenreNode.SelectedNode.Tag(0).ToString

            ' Arguments go to RakuBooksSrchUrlMake by position: the OS and maker code fill the
            ' slots the book builder leaves empty, and 99 is passed in the size slot. A False
            ' return leaves urlMadeFlg False without a message.
            If RakutenBooksSrchQueryHelper.RakuBooksSrchUrlMake(rAffiliID, RakutenDevID, _
                                               WSearchTitle, "", _
                                               "", "", WSearchLabel, "", _
                                               WSearchOS, WSearchMakerCode, _
                                               "", 99, genreCodeText, _
                                               hits, pNum, _
                                               Me.cboxRSoftStock.SelectedIndex, Me.cboxRSoftSort.SelectedItem, _
                                               "BooksSoftwareSearch", rakuReqXml) = False Then Exit Try
            urlMadeFlg = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenSoft ItemGet exError] : " + ex.Message)
        End Try
        Return urlMadeFlg
    End Function
#End Region

#Region " 楽天ブックス(本)検索 "
    ''' <summary>
    ''' Same rules as the DVD/BD query builder. It uses the book controls and the "BooksBookSearch"
    ''' search type; the size combo's index is the size code.
    ''' </summary>
    Private Function RakuBooksSrchURLGet(ByVal hits As Integer, ByVal pNum As Integer, ByRef rakuReqXml As String) As Boolean
        Dim urlMadeFlg As Boolean = False
        Try
            ' Title, author and publisher are added to their combos' history on every search
            ' attempt.
            Dim WSearchTitle As String = KeepInHistory(cboxRBooksTitle)
            Dim WSearchAuthor As String = KeepInHistory(cboxRBooksAuthor)
            Dim WSearchPublisher As String = KeepInHistory(cboxRBooksPublisher)
            Dim genreCodeText As String = Me.tvRakuBooksGenreNode.SelectedNode.Tag(0).ToString

            ' The size combo's SelectedIndex goes in the slot where the CD and software builders
            ' pass 99. The stock combo also passes its index, while the sort combo passes its
            ' selected item.
            If RakutenBooksSrchQueryHelper.RakuBooksSrchUrlMake(rAffiliID, RakutenDevID, _
                                               WSearchTitle, WSearchAuthor, _
                                               "", WSearchPublisher, "", "", _
                                               "", "", _
                                               "", Me.cboxRBooksSize.SelectedIndex, genreCodeText, _
                                               hits, pNum, _
                                               Me.cboxRBooksStock.SelectedIndex, Me.cboxRBooksSort.SelectedItem, _
                                               "BooksBookSearch", rakuReqXml) = False Then Exit Try
            urlMadeFlg = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenBooks ItemGet exError] : " + ex.Message)
        End Try
        Return urlMadeFlg
    End Function
#End Region

#Region " 楽天CD検索 "
    ''' <summary>
    ''' Same rules as the DVD/BD query builder, with the CD controls and the "BooksCDSearch" search
    ''' type.
    ''' </summary>
    Private Function RakuCDSrchURLGet(ByVal hits As Integer, ByVal pNum As Integer, ByRef rakuReqXml As String) As Boolean
        Dim urlMadeFlg As Boolean = False
        Try
            Dim WSearchTitle As String = KeepInHistory(cboxRCDTitle)
            Dim WSearchArtist As String = KeepInHistory(cboxRCDArtist)
            Dim WSearchLabel As String = KeepInHistory(cboxRCDLabel)
            Dim WSearchJANCode As String = KeepInHistory(cboxRCDJANCode)
            ' As in the other builders, a missing genre selection throws into the Catch and
            ' returns False.
            Dim genreCodeText As String = Me.tvRakuCDGenreNode.SelectedNode.Tag(0).ToString

            ' The artist fills the third text slot, the label fills the same slot the software
            ' builder uses, and the JAN code takes the slot before the size, where the software
            ' builder passes "".
            If RakutenBooksSrchQueryHelper.RakuBooksSrchUrlMake(rAffiliID, RakutenDevID, _
                                               WSearchTitle, "", _
                                               WSearchArtist, "", WSearchLabel, "", _
                                               "", "", _
                                               WSearchJANCode, 99, genreCodeText, _
                                               hits, pNum, _
                                               Me.cboxRCDStock.SelectedIndex, Me.cboxRCDSort.SelectedItem, _
                                               "BooksCDSearch", rakuReqXml) = False Then Exit Try
            urlMadeFlg = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenCD ItemGet exError] : " + ex.Message)
        End Try
        Return urlMadeFlg
    End Function
#End Region

#Region " 楽天ブックス絞込み表示 "
    ''' <summary>
    ''' 送料無料のみ(列19)と限定商品の種類(列20)で dgvRBooks の行を表示・非表示にする
    ''' </summary>
    Public Sub CheckShowRakuBooks()
        For Each row As DataGridViewRow In dgvRBooks.Rows
            If row.IsNewRow Then Continue For
            Dim show As Boolean = True
            ' "別" in column 19 hides the row only while the postage box is checked.
            If chkShowRBooksPostage.Checked AndAlso CStr(row.Cells(19).Value) = "別" Then show = False
            ' Index 0 means no limited-type filter. Otherwise a row stays visible only when column
            ' 20 equals the combo's text exactly.
            If cboxShowRBooksLimited.SelectedIndex > 0 AndAlso CStr(row.Cells(20).Value) <> cboxShowRBooksLimited.Text Then show = False
            row.Visible = show
        Next
    End Sub

    ''' <summary>
    ''' Any change to either control re-applies both filters to every row already in the table.
    ''' </summary>
    Private Sub chkShowRBooks_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowRBooksPostage.CheckedChanged, cboxShowRBooksLimited.SelectedIndexChanged
        CheckShowRakuBooks()
    End Sub
#End Region

End Class
