Imports Srch = 楽々ショッピー.RakutenWebServiceAPI.RakutenGenreIDSrch
Imports Books = 楽々ショッピー.RakutenWebServiceAPI.RakutenBooksAnalyzeExp
Imports CD = 楽々ショッピー.RakutenWebServiceAPI.RakutenCDAnalyzeExp

''' <summary>
''' The books tab (本・BD/DVD/CD・ソフト) through its own controls, against the local replacement and
''' its data in stubs/data/books_*.tsv (22 books, 7 CDs, 6 DVD/BD, 21 each of games and software).
''' </summary>
Public Class RakuBooksTests
    Implements IDisposable

    ' A window left shown can break the runner's exit.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Hide rather than Close leaves the default Form1 instance undisposed, so the next test's
        ' Kind gets the same form back instead of a fresh one that would run Load again.
        Ui.Run(Sub() Global.楽々ショッピー.My.MyProject.Forms.Form1.Hide())
    End Sub

    ''' <summary>The books tab on the kind's page (0 Books … 4 Software), fields empty, a genre node picked.</summary>
    Private Shared Function Kind(ByVal page As Integer, Optional ByVal genre As String = "0", Optional ByVal count As String = "20") As Form1
        ' The default instance is shared by every test in this class, so each field the search
        ' reads is reset here rather than trusted from the previous test.
        Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
        f.Show()
        f.tabConMain.SelectedTab = f.tabRakubooks
        f.tabRakuBooksSrch.SelectedIndex = page
        f.chkShowRBooksPostage.Checked = False
        ' Index -1 leaves no size chosen, so no size condition is sent unless a test sets one.
        f.cboxRBooksSize.SelectedIndex = -1
        For Each c In {f.cboxRBooksTitle, f.cboxRBooksAuthor, f.cboxRBooksPublisher, f.cboxRCDArtist, f.cboxRCDLabel}
            c.Text = ""
        Next
        ' The count combo is chosen from an array ordered like the tab pages, so page 3 picks
        ' cboxRGameCnt; the tree on the next lines is chosen the same way.
        Dim cnt = {f.cboxRBooksCnt, f.cboxRCDCnt, f.cboxRDVDCnt, f.cboxRGameCnt, f.cboxRSoftCnt}(page)
        cnt.SelectedItem = count
        Dim tv = {f.tvRakuBooksGenreNode, f.tvRakuCDGenreNode, f.tvRakuDVDBDGenreNode, f.tvRakuGameGenreNode, f.tvRakuSoftGenreNode}(page)
        ' Clearing first leaves exactly one node, so the search can only use the genre passed in.
        tv.Nodes.Clear()
        ' A genre of Nothing leaves the tree empty with nothing selected, which the refresh and
        ' missing-genre tests need.
        If genre IsNot Nothing Then
            Dim n = tv.Nodes.Add(genre)
            ' The tag's first element is the genre id, the same slot RakutenTests reads from nodes
            ' the form loads itself.
            n.Tag = New Object() {genre, 1}
            tv.SelectedNode = n
        End If
        ' Queues OK as the answer to a message box during the next search, so a dialog cannot hold
        ' up the test.
        Ui.Expect(DialogResult.OK)
        Return f
    End Function

    ''' <summary>
    ''' Returns column c as strings and always skips the grid's new-row placeholder; with shown
    ''' True, rows hidden by a filter are also skipped (the postage test counts 15 of 22 this way).
    ''' </summary>
    Private Shared Function Col(ByVal f As Form1, ByVal c As Integer, Optional ByVal shown As Boolean = False) As String()
        Return f.dgvRBooks.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow AndAlso (r.Visible OrElse Not shown)).Select(Function(r) CStr(r.Cells(c).Value)).ToArray()
    End Function

    <Fact>
    Public Sub EachKindSearchesWithItsOwnFieldsAndReader()
        Ui.Run(Sub()
                   ' Column 7 is author/artist/hardware/OS and column 9 publisher/label in every kind.
                   Dim kinds = {"Books", "CD", "DVD/BD", "Game", "Software"}, hits = {15, 2, 6, 21, 21}
                   ' The hit counts follow the page: Books 15 of 22 match the author, publisher
                   ' and size set below, CD 2 of 7 match artist and label, and the other three
                   ' kinds set no field, so they hit all 6, 21 and 21 of their rows.
                   For page = 0 To 4
                       Dim f = Kind(page)
                       ' Only the Books and CD pages have these text fields; every other page
                       ' searches on its genre alone.
                       If page = 0 Then f.cboxRBooksAuthor.Text = "山田太郎" : f.cboxRBooksPublisher.Text = "技術出版" : f.cboxRBooksSize.SelectedItem = "ムックその他"
                       If page = 1 Then f.cboxRCDArtist.Text = "森川ユウ" : f.cboxRCDLabel.Text = "サンライズレコード"
                       f.btnRBooksSrch.PerformClick()
                       ' An empty Ui.Shown means the search raised no message box at all.
                       Assert.Empty(Ui.Shown)
                       Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(o) TypeOf o Is Msg)
                       Assert.Equal({kinds(page), "ヒット数:" & hits(page) & "件 "}, {f.RakuBooksCurrentCategory, f.tslRakuBooks.Text})
                       ' Pages hold 20 rows, so rows equal min(20, hits): 21 games give 20 rows
                       ' and 6 DVD/BD give 6.
                       Assert.Equal(Math.Min(20, hits(page)), Col(f, 2).Length)
                       ' Kind empties both kinds' fields, so joining them yields just the filled
                       ' pair, e.g. 山田太郎|技術出版 on page 0, and each row of columns 7 and 9 must
                       ' equal that single pair.
                       If page < 2 Then Assert.Equal({f.cboxRBooksAuthor.Text & f.cboxRCDArtist.Text & "|" & f.cboxRBooksPublisher.Text & f.cboxRCDLabel.Text},
                                                     Col(f, 7).Zip(Col(f, 9), Function(a, b) a & "|" & b).Distinct())
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub PagingSearchesTheSameKindForThatPage()
        Ui.Run(Sub()
                   ' Five rows a page over 22 books gives 5 pages, the last holding 2.
                   Dim f = Kind(0, count:="5")
                   f.btnRBooksSrch.PerformClick()
                   Dim first = Col(f, 2)
                   ' The CD page is selected before Next, yet the category stays Books: paging
                   ' reuses the kind of the last search rather than the tab now shown.
                   f.tabRakuBooksSrch.SelectedIndex = 1
                   f.btnRBooksNext.PerformClick()
                   Assert.Equal("Books", f.RakuBooksCurrentCategory)
                   Assert.Equal("2ページ目", f.lblRBooksCurrentPage.Text)
                   ' All five rows of page 2 are new, so the next page asked for different items
                   ' and did not reload page 1.
                   Assert.Equal(5, Col(f, 2).Except(first).Count())
                   ' Index 4 in the page list is page 5.
                   f.cboxRBooksPageNum.SelectedIndex = 4
                   f.btnRBooksSelectPageGo.PerformClick()
                   Assert.Equal({"5ページ目", "/ 5ページ目に"}, {f.lblRBooksCurrentPage.Text, f.lblRBooksPageCount.Text})
                   ' Page 5 holds the remainder, 22 − 4 × 5 = 2 rows.
                   Assert.Equal(2, Col(f, 2).Length)
                   ' Next on the last page must neither move nor raise a message, so the following
                   ' Prev lands on page 4.
                   f.btnRBooksNext.PerformClick()
                   f.btnRBooksPrev.PerformClick()
                   Assert.Empty(Ui.Shown)
                   Assert.Equal("4ページ目", f.lblRBooksCurrentPage.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FortyItemsAppendTwoRequestsOfTwenty()
        Ui.Run(Sub()
                   ' 40 exceeds the 20 one request returns, so the tab asks twice and appends the
                   ' second answer to the first.
                   Dim f = Kind(0, count:="40")
                   f.btnRBooksSrch.PerformClick()
                   ' Column 22 numbers rows 1 to 22 without a break across both requests; with
                   ' only 22 books, the second request brings 2.
                   Assert.Equal(Enumerable.Range(1, 22).Select(Function(i) CStr(i)), Col(f, 22))
                   ' 22 items in pages of 40 make a single page.
                   Assert.Equal({"1ページ目", "/ 1ページ目に"}, {f.lblRBooksCurrentPage.Text, f.lblRBooksPageCount.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub SixtyItemsStopAtTheServicesLastPageAndCountPagesOfSixty()
        Ui.Run(Sub()
                   ' Books, games and software each have two service pages of 20, fewer than the three a batch asks for.
                   For Each page In {0, 3, 4}
                       ' A 60 batch wants three service pages of 20, but each of these kinds stops
                       ' after two.
                       Dim f = Kind(page, count:="60")
                       f.btnRBooksSrch.PerformClick()
                       ' Every row the service has arrives: 22 books, or 21 games or software.
                       Assert.Equal(If(page = 0, 22, 21), Col(f, 2).Length)
                       Assert.Equal({"1ページ目", "/ 1ページ目に"}, {f.lblRBooksCurrentPage.Text, f.lblRBooksPageCount.Text})
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub PostageFilterAppliesToTheFilledRowsAndLiftsWhenCleared()
        Ui.Run(Sub()
                   ' With 30 a page, all 22 books land in one page, so the filter is checked over
                   ' the whole set.
                   Dim f = Kind(0, count:="30")
                   ' Checked before searching, so rows are filtered as they are filled rather than
                   ' afterwards.
                   f.chkShowRBooksPostage.Checked = True
                   f.btnRBooksSrch.PerformClick()
                   Assert.Equal(15, Col(f, 19, True).Length)
                   ' The rows the postage filter hides are those whose column 19 reads 別.
                   Assert.DoesNotContain("別", Col(f, 19, True))
                   ' Unchecking shows all 22 rows again with no new search.
                   f.chkShowRBooksPostage.Checked = False
                   Assert.Equal(22, Col(f, 19, True).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub DetailClickKeepsTheAddressThatBuyOpens()
        Ui.Run(Sub()
                   Dim f = Kind(1)
                   f.btnRBooksSrch.PerformClick()
                   ' Selects the second CD's title cell; the click handler reads the current
                   ' cell's row.
                   f.dgvRBooks.CurrentCell = f.dgvRBooks(2, 1)
                   ' DataGridView has no PerformClick, so the form's public Click handler is
                   ' called directly.
                   f.dgvItemList_Click(f.dgvRBooks, EventArgs.Empty)
                   ' The address kept is the second CD's own item page, the one the grid holds for
                   ' that row.
                   Assert.Equal("http://books.rakuten.co.jp/rb/4988000000028/", f.RBooksItemAccessURL)
                   ' Buy does not read the grid; it opens the kept address in the browser tab.
                   f.btnRBooksBuy.PerformClick()
                   Assert.Same(f.tabBrowser, f.tabConMain.SelectedTab)
                   Assert.Equal(f.RBooksItemAccessURL, f.tssBrwsCbox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckedRowsGoToMyList()
        Ui.Run(Sub()
                   Dim f = Kind(4)
                   f.btnRBooksSrch.PerformClick()
                   ' Emptied first, so only the rows this test checks can appear in the list.
                   f.dgvMyListRBooks.Rows.Clear()
                   ' Column 0 is the row's check box.
                   f.dgvRBooks(0, 1).Value = True
                   f.dgvRBooks(0, 3).Value = True
                   f.btnAddMyListRBooks.PerformClick()
                   ' The list keeps grid order: row 1's title, then row 3's.
                   Assert.Equal({Col(f, 2)(1), Col(f, 2)(3)}, f.dgvMyListRBooks.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(2).Value)))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnUnlistedAvailabilityOrAMissingSizeShowsBlankNotThePreviousItemsLabel()
        Ui.Run(Sub()
                   ' Only the form is needed; the rows come straight from the queued items below,
                   ' not from a search.
                   Dim f = Kind(0)
                   f.dgvRBooks.Rows.Clear()
                   ' Items are added to the reader's shared list, which RakuBooksExpFDGV turns
                   ' into rows, so no request is made; availability 1 and size "1" are codes with
                   ' labels, while availability 5 and a missing size have none.
                   Books.arrRakuBooksItem.Add(New Books.rakuBooksItem With {.title = "a", .availability = 1, .size = "1"})
                   Books.arrRakuBooksItem.Add(New Books.rakuBooksItem With {.title = "b", .availability = 5})
                   ' Fills the grid from the two queued items.
                   Books.RakuBooksExpFDGV(f.dgvRBooks, 1, 1, 2, 2, 1, False)
                   ' Column 18 is availability and 11 is size; the second row must be blank in
                   ' both, not carry over 在庫あり or 単行本 from the first row.
                   Assert.Equal({"在庫あり|単行本", "|"}, Col(f, 18).Zip(Col(f, 11), Function(a, b) a & "|" & b))
                   f.dgvRBooks.Rows.Clear()
                   ' The CD reader is checked the same way: availability 2 and size "1" have
                   ' labels, availability 6 and no size must show blank.
                   CD.arrRakuCDItem.Add(New CD.rakuCDItem With {.title = "a", .availability = 2, .size = "1"})
                   CD.arrRakuCDItem.Add(New CD.rakuCDItem With {.title = "b", .availability = 6})
                   CD.RakuCDExpFDGV(f.dgvRBooks, 1, 1, 2, 2, 1, False)
                   Assert.Equal({"取り寄せ|アルバム", "|"}, Col(f, 18).Zip(Col(f, 11), Function(a, b) a & "|" & b))
                   Assert.Empty(Ui.Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub GenreRefreshWritesFilesThatTheTreeLoads()
        Ui.Run(Sub()
                   ' The DVD/BD kind keeps its genre files in its own subfolder of the genre
                   ' folder.
                   Dim dir = Global.楽々ショッピー.My.MyProject.Forms.Form1.RakuGenreDir & "DVD_BD\"
                   ' Deleting and recreating leaves an empty folder, so Load finds no genre file
                   ' and shows the refresh button.
                   If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
                   IO.Directory.CreateDirectory(dir)
                   Global.楽々ショッピー.My.MyProject.Forms.Form1 = Nothing ' a new form runs its Load again
                   ' No genre is picked, leaving the tree as the empty folder made it.
                   Dim f = Kind(2, Nothing)
                   Assert.True(f.btnRakuDVDBDGenreRefresh.Visible)
                   ' Yes answers the refresh's confirmation prompt.
                   Ui.Expect(DialogResult.Yes)
                   f.btnRakuDVDBDGenreRefresh.PerformClick()
                   ' Only the text before the first colon is compared: first the update
                   ' confirmation, then the data-fetched notice, and nothing else.
                   Assert.Equal({"楽天Books商品ジャンル更新確認", "楽天商品ジャンルデータ取得成功"}, Ui.Shown.Select(Function(s) s.Split(":"c)(0)))
                   ' Once the files are written the refresh button is hidden.
                   Assert.False(f.btnRakuDVDBDGenreRefresh.Visible)
                   Dim tv = f.tvRakuDVDBDGenreNode
                   Assert.Equal({"総合(全ジャンル)", "映画", "アニメ"}, tv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                   ' Selecting 映画 loads its children from the file named by its genre id.
                   tv.SelectedNode = tv.Nodes(1)
                   Assert.Equal({"邦画", "洋画"}, tv.Nodes(1).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                   ' 洋画 has a child of its own, though its sibling 邦画 before it has none.
                   Assert.True(IO.File.Exists(dir & "003001002"))
               End Sub)
    End Sub

    <Fact>
    Public Sub GenreRefreshWhoseFirstRequestFailsSaysSoAndFreesTheTab()
        Ui.Run(Sub()
                   Dim f = Kind(2, Nothing)
                   ' The base query is shared static state, so it is put back in Finally or every
                   ' later test would query the unreachable host.
                   Dim base = Srch.RakutenBooksBaseQuery
                   Ui.Expect(DialogResult.Yes)
                   Try
                       ' The replacement answers 404 for any host but the services it stands for.
                       Srch.RakutenBooksBaseQuery = "http://nowhere.example/rest?"
                       ' The refresh returns False when its first request fails.
                       Assert.False(Srch.rakutenBooksGenreGetMain("DVD/BD", f.tabConMain))
                   Finally
                       Srch.RakutenBooksBaseQuery = base
                   End Try
                   ' A failed refresh must not leave the main tabs disabled.
                   Assert.True(f.tabConMain.Enabled)
                   Assert.Contains(Ui.Shown, Function(s) s.Contains("楽天商品ジャンルの更新に失敗しました。"))
               End Sub)
    End Sub

    <Fact>
    Public Sub NoGenreOrAnUnknownTitleShowsItsMessageAndNoRows()
        Ui.Run(Sub()
                   ' DVD/BD with no genre selected cannot build its conditions, so the search
                   ' reports a condition error.
                   Dim f = Kind(2, Nothing)
                   f.btnRBooksSrch.PerformClick()
                   ' Single fails on zero or on more than one message, so exactly one error box is
                   ' raised.
                   Assert.StartsWith("検索条件取得エラー: ", Ui.Shown.Single())
                   f = Kind(0)
                   f.cboxRBooksTitle.Text = "存在しない本"
                   f.btnRBooksSrch.PerformClick()
                   Assert.StartsWith("楽天 : 見つかりません: ", Ui.Shown.Single())
                   ' A not-found search leaves the grid with no rows.
                   Assert.Empty(Col(f, 2))
               End Sub)
    End Sub
End Class
