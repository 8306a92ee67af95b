''' <summary>The Amazon tab's jobs against the local replacement's data (stubs/data/amazon_*.tsv).</summary>
Public Class AmazonTests
    ''' <summary>Runs body with the Amazon tab shown, and closes the window after it.</summary>
    Private Shared Sub OnTab(ByVal body As Action(Of Form1))
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   f.Show()
                   f.tabConMain.SelectedTab = f.tabGetAmazon
                   ' Try/Finally closes the default form even when an assertion throws, so the
                   ' next test that reads My.MyProject.Forms.Form1 gets a new instance instead of
                   ' this one's leftover rows and settings.
                   Try
                       body(f)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    Private Shared Function Root(ByVal f As Form1, ByVal name As String) As TreeNode
        ' First throws when no root node has that text, so a misspelt category fails at lookup
        ' rather than as a confusing empty result.
        Return f.tvAmazonGenreNode.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = name)
    End Function

    ''' <summary>Selects a root category, sets the conditions and clicks search.</summary>
    Private Shared Function Search(ByVal f As Form1, ByVal category As String, ByVal kw As String, Optional ByVal cnt As String = "10",
                                   Optional ByVal cond As String = "全ての商品", Optional ByVal sort As String = "売れている順",
                                   Optional ByVal ng As String = "") As DataGridViewRow()
        ' The node is selected before the conditions are set and the click is made. PerformClick
        ' runs the search handler before returning, so the grid rows read on the next line already
        ' hold the results.
        f.tvAmazonGenreNode.SelectedNode = Root(f, category)
        f.cboxAmazonKw.Text = kw
        f.cboxAmazonNgKw.Text = ng
        f.cboxAmaItemCnt.SelectedItem = cnt
        f.cboxAmaCond.SelectedItem = cond
        f.cboxAmaSort.SelectedItem = sort
        f.btnAmazonSrch.PerformClick()
        Return f.dgvAmazonList.Rows.Cast(Of DataGridViewRow)().ToArray()
    End Function

    Private Shared Function Col(ByVal dgv As DataGridView, ByVal c As Integer) As String()
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(c).Value)).ToArray()
    End Function

    <Fact>
    Public Sub KeywordSearchInACategoryListsItsItemsBySalesRank()
        OnTab(Sub(f)
                  Search(f, "本", "入門")
                  ' Column 15 holds each item's code. The expected sequence is not in numeric
                  ' order, so the check pins the sales-rank order of the 7 hits. The status text
                  ' keeps its trailing space.
                  Assert.Equal({"4000000011", "4000000141", "4000000042", "4000000080", "4000000066", "4000000134", "4000000059"}, Col(f.dgvAmazonList, 15))
                  Assert.Equal("ヒット数:7件 ", f.tslAmazon.Text)
                  ' A keyword that has been searched is added to the keyword combo's history
                  ' items.
                  Assert.Contains("入門", f.cboxAmazonKw.Items.Cast(Of String)())
              End Sub)
    End Sub

    <Fact>
    Public Sub NextPreviousAndChosenPageFetchThatPage()
        OnTab(Sub(f)
                  Search(f, "本", "")
                  Dim first = Col(f.dgvAmazonList, 15)
                  Assert.Equal(10, first.Length)
                  ' With 10 items per page and 10 + 4 = 14 hits in the category, the page label
                  ' reports 2 pages.
                  Assert.Equal("/ 2ページ目に", f.lblAmaPageCount.Text)
                  f.btnAmaNext.PerformClick()
                  Dim second = Col(f.dgvAmazonList, 15)
                  Assert.Equal(4, second.Length)
                  ' The second page shares no code with the first, so Next fetched new items and
                  ' did not repeat page one.
                  Assert.Empty(second.Intersect(first))
                  Assert.Equal("2ページ目", f.lblAmaCurrentPage.Text)
                  f.btnAmaPrev.PerformClick()
                  Assert.Equal(first, Col(f.dgvAmazonList, 15))
                  ' Index 1 of the page combo is the second page, so Go must bring back exactly
                  ' the rows that Next gave.
                  f.cboxAmaPageNum.SelectedIndex = 1
                  f.btnAmaSelectPageGo.PerformClick()
                  Assert.Equal(second, Col(f.dgvAmazonList, 15))
              End Sub)
    End Sub

    <Fact>
    Public Sub TwentyItemsAppendASecondRequest()
        OnTab(Sub(f)
                  Search(f, "本", "", "20")
                  ' Asking for 20 items puts all 14 hits on one page. Column 17 numbers the rows 1
                  ' to 14 in sequence across both requests, and no code repeats, so the second
                  ' batch was appended after the first.
                  Assert.Equal(14, Col(f.dgvAmazonList, 15).Distinct().Count())
                  Assert.Equal(Enumerable.Range(1, 14).Select(Function(i) CStr(i)), Col(f.dgvAmazonList, 17))
                  Assert.Equal("/ 1ページ目に", f.lblAmaPageCount.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub NewestFirstSortsByReleaseDate()
        OnTab(Sub(f)
                  Search(f, "本", "入門", sort:="発売日の新しい順")
                  Dim dates = Col(f.dgvAmazonList, 18)
                  ' An ordinal descending sort can stand for date order here because the dates are
                  ' yyyy-MM-dd text, whose character order matches chronological order.
                  Assert.Equal(dates.OrderByDescending(Function(d) d, StringComparer.Ordinal), dates)
                  Assert.Equal("2009-05-20", dates(0))
              End Sub)
    End Sub

    <Fact>
    Public Sub ExcludedWordLeavesItsItemsOut()
        OnTab(Sub(f)
                  Search(f, "本", "入門", ng:="SQL")
                  Dim titles = Col(f.dgvAmazonList, 2)
                  ' Of the 7 入門 hits, 2 have SQL in their titles, so excluding that word leaves 5.
                  Assert.Equal(5, titles.Length)
                  Assert.DoesNotContain(titles, Function(t) t.Contains("SQL"))
              End Sub)
    End Sub

    <Fact>
    Public Sub UsedConditionListsOnlyItemsWithAUsedOffer()
        OnTab(Sub(f)
                  Dim rows = Search(f, "本", "", "20", "中古")
                  Assert.Equal(7, rows.Length)
                  ' Only 7 of the 14 items have a used offer, and each of them has a value in
                  ' column 8.
                  Assert.All(rows, Sub(r) Assert.NotNull(r.Cells(8).Value))
              End Sub)
    End Sub

    <Fact>
    Public Sub SelectedNodeLoadsItsChildrenOnceAndNarrowsTheSearch()
        OnTab(Sub(f)
                  Dim books = Root(f, "本")
                  f.tvAmazonGenreNode.SelectedNode = books
                  Dim it = books.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "コンピュータ・IT")
                  ' Selecting the root fills its children, and the child's Tag holds the three
                  ' values that the later search under it uses.
                  Assert.Equal(New Object() {"Books", "466298", 0}, CType(it.Tag, Object()))
                  f.tvAmazonGenreNode.SelectedNode = it
                  f.tvAmazonGenreNode.SelectedNode = books
                  f.tvAmazonGenreNode.SelectedNode = it
                  ' Switching between the child and the root several times must not load the nodes
                  ' again, so each keeps exactly two children and none is duplicated.
                  Assert.Equal({"プログラミング", "データベース"}, it.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                  Assert.Equal(2, books.Nodes.Count)
                  f.tvAmazonGenreNode.SelectedNode = it.Nodes(1)
                  f.cboxAmazonKw.Text = ""
                  f.cboxAmazonNgKw.Text = ""
                  f.btnAmazonSrch.PerformClick()
                  ' A search with no keyword under the second grandchild returns only its 3 items,
                  ' fewer than the 14 the whole root category gives.
                  Assert.Equal(3, f.dgvAmazonList.RowCount)
              End Sub)
    End Sub

    <Fact>
    Public Sub ItemDetailMyListAndBuy()
        OnTab(Sub(f)
                  Dim rows = Search(f, "ミュージック", "青い空")
                  f.dgvAmazonList.CurrentCell = rows(1).Cells(2)
                  ' The grid click handler is called directly after CurrentCell is set to row 1,
                  ' so the detail URLs belong to the second hit.
                  f.dgvItemList_Click(f.dgvAmazonList, EventArgs.Empty)
                  Assert.Equal("http://www.amazon.co.jp/dp/B000000007", f.AmazonItemAccessURL)
                  Assert.Equal("http://ecx.images-amazon.com/images/I/B000000007._SL500_.jpg", f.AmazonBigImgURL)
                  ' Emptying My List first lets the assertion see only the row whose check cell
                  ' (column 0) is set.
                  f.dgvMyListAmazon.Rows.Clear()
                  rows(1).Cells(0).Value = True
                  f.btnAddMyListAma.PerformClick()
                  Assert.Equal({"ピアノで聴く 青い空の歌"}, Col(f.dgvMyListAmazon, 2))
                  f.btnAmazonBuy.PerformClick()
                  ' Buy puts the current item's page address into the browser's address box.
                  Assert.Equal("http://www.amazon.co.jp/dp/B000000007", f.tssBrwsCbox.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub NoMatchAndWrongSecretKeyShowTheirMessages()
        OnTab(Sub(f)
                  Ui.Expect(DialogResult.OK)
                  ' A keyword that matches nothing leaves the grid empty and shows the service's
                  ' own error text after the prefix.
                  Assert.Empty(Search(f, "本", "存在しない語"))
                  Assert.Contains("Amazonリクエストエラー: We did not find any matches for your request.", Ui.Shown)
                  Ui.Expect(DialogResult.OK)
                  ' A wrong secret key makes the request fail with status 403. The Finally resets
                  ' the setting so the bad key cannot reach later tests, even when the search
                  ' throws.
                  Global.楽々ショッピー.My.MySettings.Default.AmaSecretKey = "wrong"
                  Try
                      Assert.Empty(Search(f, "本", "入門"))
                  Finally
                      Global.楽々ショッピー.My.MySettings.Default.AmaSecretKey = ""
                  End Try
                  Assert.Contains(Ui.Shown, Function(s) s.StartsWith("Amazon商品検索例外エラー: ") AndAlso s.Contains("403") AndAlso s.Contains("シークレットアクセスキー"))
              End Sub)
    End Sub

    <Fact>
    Public Sub StockFiltersHideRowsByTheirOffersAndShowThemWhenCleared()
        OnTab(Sub(f)
                  Dim rows = Search(f, "ミュージック", "")
                  ' Column 9 holds each row's stock mark. The lambda gathers the distinct marks of
                  ' the visible rows in ordinal order, so each filter change can be checked as one
                  ' string.
                  Dim shown = Function() String.Join(" ", rows.Where(Function(r) r.Visible).Select(Function(r) CStr(r.Cells(9).Value)).Distinct().OrderBy(Function(s) s, StringComparer.Ordinal))
                  ' In the default state the availability filter is on, so the × rows are already
                  ' hidden.
                  Assert.Equal("○ ○(中) ○(新)", shown())
                  f.chkShowAmaNew.Checked = True
                  Assert.Equal("○ ○(新)", shown())
                  f.chkShowAmaNew.Checked = False
                  f.chkShowAmaUsed.Checked = True
                  Assert.Equal("○ ○(中)", shown())
                  f.chkShowAmaUsed.Checked = False
                  f.chkShowAmaAvaila.Checked = False
                  ' With every stock filter off, all four marks show and all 10 rows are visible
                  ' again, so the filters only hide rows and never remove them.
                  Assert.Equal("× ○ ○(中) ○(新)", shown())
                  Assert.Equal(10, rows.Count(Function(r) r.Visible))
              End Sub)
    End Sub

    <Fact>
    Public Sub ThumbnailThatFailsLeavesItsCellEmpty()
        OnTab(Sub(f)
                  Dim dgv = f.dgvAmazonList
                  dgv.Rows.Clear()
                  For Each asin In {"4000000011", "missing"}
                      ' The thumbnail address is built from each code. The "missing" entry has no
                      ' image behind its address, so its download fails.
                      AmazonProductAdvtApi.AmazonAnalyzeExp.arrAmaItem.Add(New AmazonProductAdvtApi.AmazonAnalyzeExp.amaItem With {
                          .ASIN = asin, .sImage = "http://ecx.images-amazon.com/images/I/" & asin & "._SL75_.jpg"})
                  Next
                  ' The fill still returns True. The row whose image loaded gets a value in column
                  ' 1, and the failed row's cell stays Nothing instead of ending the fill.
                  Assert.True(AmazonProductAdvtApi.AmazonAnalyzeExp.AmaExpFDGV(dgv, 1, 1, 2, False))
                  Assert.NotNull(dgv(1, 0).Value)
                  Assert.Null(dgv(1, 1).Value)
              End Sub)
    End Sub
End Class
