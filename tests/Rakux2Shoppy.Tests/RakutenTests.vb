Imports System.IO
Imports System.Xml
Imports Rank = 楽々ショッピー.RakutenWebServiceAPI.RakutenRankingAnalyzeExp

''' <summary>
''' The 楽天市場 and 楽天ランキング市場 tabs, run through Form1's own handlers against the local
''' replacement. The tests take their genre from the replacement's own GenreSearch answer (the top
''' genre with the most items), so they hold for any data set it ships.
''' </summary>
Public Class RakutenTests
    ''' <summary>
    ''' Base for the tests' own direct queries to the replacement, with the developer ID already
    ''' set, so each call appends only its operation and parameters.
    ''' </summary>
    Private Const Api As String = "http://api.rakuten.co.jp/rws/2.0/rest?developerId=test&"
    ''' <summary>
    ''' Shared, so the genre scan runs once and every test in the class reuses its result.
    ''' </summary>
    Private Shared best As Tuple(Of String, String, Integer)

    Private Shared Function F() As Global.楽々ショッピー.Form1
        Return Global.楽々ショッピー.My.MyProject.Forms.Form1
    End Function

    ''' <summary>Raises a control's Click event, as a user's click does, shown or not.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Button.PerformClick does nothing unless the control can be selected, that is shown and
        ' enabled; calling the protected OnClick through reflection raises Click regardless, and
        ' also works for controls such as DataGridView that have no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Ask(ByVal query As String) As XmlDocument
        Dim doc As New XmlDocument()
        ' XmlDocument.Load fetches the address itself, so an error status or a non-XML answer
        ' throws here.
        doc.Load(Api & query)
        Return doc
    End Function

    Private Shared Function Count(ByVal doc As XmlDocument) As Integer
        Dim c = doc.GetElementsByTagName("count")
        ' Returns 0 when the answer has no count element, e.g. a genre without items; otherwise
        ' the first count's text, which CInt requires to be numeric.
        Return If(c.Count = 0, 0, CInt(c(0).InnerText))
    End Function

    ''' <summary>(genreId, name, item count) of the top genre with the most items.</summary>
    Private Shared Function BestGenre() As Tuple(Of String, String, Integer)
        If best Is Nothing Then
            ' genreId 0 asks for the top level, whose child elements are the root genres.
            For Each child As XmlNode In Ask("operation=GenreSearch&version=2007-04-11&genreId=0").GetElementsByTagName("child")
                Dim id = child("genreId").InnerText
                ' hits 5 keeps each answer small; only its total count is read.
                Dim n = Count(Ask("operation=ItemSearch&version=2009-04-15&hits=5&genreId=" & id))
                ' Strict > keeps the earlier genre on a tie: counts 12, 30, 30 pick the second
                ' genre.
                If best Is Nothing OrElse n > best.Item3 Then best = Tuple.Create(id, child("genreName").InnerText, n)
            Next
        End If
        Return best
    End Function

    Private Shared Sub SelectGenre(ByVal tv As TreeView, ByVal id As String, ByVal name As String)
        ' A single node carrying the id in Tag(0), so the search uses exactly this genre.
        tv.Nodes.Clear()
        Dim node = tv.Nodes.Add(name)
        node.Tag = New Object() {id, 1}
        tv.SelectedNode = node
    End Sub

    ''' <summary>Searches the market tab in one genre with the given keyword and item count.</summary>
    Private Shared Function Search(ByVal id As String, ByVal keyword As String, ByVal itemCnt As String) As Global.楽々ショッピー.Form1
        Dim main = F()
        SelectGenre(main.tvRakuGenreNode, id, "genre")
        main.cboxRakuKw.Text = keyword
        ' The form is shared between tests, so every condition other than genre, keyword and count
        ' is reset to a neutral value.
        main.cboxRakuNgKw.Text = ""
        main.chkRakuSrchOr.Checked = False
        main.rbtnRSrchWide.Checked = True
        main.tboxLowPrice.Text = ""
        main.tboxHighPrice.Text = ""
        main.cboxRakuSort.SelectedIndex = 0
        main.cboxRakuItemCnt.SelectedItem = itemCnt
        ' Queues OK for any message box the search raises.
        Ui.Expect(DialogResult.OK)
        Click(main.btnAffliliSrch)
        Return main
    End Function

    Private Shared Function Column(ByVal dgv As DataGridView, ByVal col As Integer) As String()
        ' Reads every row of the column as a string.
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(col).Value)).ToArray()
    End Function

    <Fact>
    Public Sub SearchFillsTheGridPagesAndHitCount()
        Ui.Run(Sub()
                   Dim g = BestGenre()
                   Dim main = Search(g.Item1, "", "5")
                   Assert.Empty(Ui.Shown)
                   ' One page of 5 shows min(5, count) rows.
                   Assert.Equal(Math.Min(5, g.Item3), main.dgvAffiliList.Rows.Count)
                   Assert.Equal("ヒット数:" & g.Item3 & "件 ", main.tslRakuten.Text)
                   Assert.Equal("1ページ目", main.lblRakuCurrentPage.Text)
                   ' The page list has ceil(count / 5) entries, e.g. 23 items give 5.
                   Assert.Equal(CInt(Math.Ceiling(g.Item3 / 5)), main.cboxRakuPageNum.Items.Count)
                   ' Column 12 is the running number, so the first row is 1.
                   Assert.Equal(1, main.dgvAffiliList(12, 0).Value)
                   ' The first item's name as keyword finds that item again, and is kept in the list.
                   Dim name = CStr(main.dgvAffiliList(2, 0).Value)
                   Dim code = CStr(main.dgvAffiliList(3, 0).Value)
                   Assert.False(String.IsNullOrEmpty(name))
                   ' Searches again on the same shared form, so its return value is not needed.
                   Search(g.Item1, name, "30")
                   Assert.Empty(Ui.Shown)
                   ' The item whose name was searched is among the results.
                   Assert.Contains(code, Column(main.dgvAffiliList, 3))
                   ' The keyword combo keeps the searched name in its history.
                   Assert.Contains(name, main.cboxRakuKw.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
               End Sub)
    End Sub

    <Fact>
    Public Sub NextPageShowsPageTwoAndPrevStopsAtPageOne()
        Ui.Run(Sub()
                   Dim g = BestGenre()
                   ' Paging needs at least a second page, which this guards with a clear message.
                   Assert.True(g.Item3 > 5, "the replacement's data should fill more than one page of 5")
                   Dim main = Search(g.Item1, "", "5")
                   Dim page1 = Column(main.dgvAffiliList, 3)
                   ' Prev on page 1 leaves the grid and page label as they were.
                   Click(main.btnRakuPrev)
                   Assert.Equal(page1, Column(main.dgvAffiliList, 3))
                   Assert.Equal("1ページ目", main.lblRakuCurrentPage.Text)
                   Click(main.btnRakuNext)
                   Assert.Empty(Ui.Shown)
                   Assert.Equal("2ページ目", main.lblRakuCurrentPage.Text)
                   ' The page list follows the shown page: index 1 for page 2.
                   Assert.Equal(1, main.cboxRakuPageNum.SelectedIndex)
                   ' Page 2 holds the rest up to 5, e.g. 7 items give 2 rows.
                   Assert.Equal(Math.Min(5, g.Item3 - 5), main.dgvAffiliList.Rows.Count)
                   ' No item code of page 1 reappears on page 2.
                   Assert.Empty(page1.Intersect(Column(main.dgvAffiliList, 3)))
                   ' The page picked in the list is searched again.
                   main.cboxRakuPageNum.SelectedIndex = 0
                   ' Go searches the page picked in the list, here back to page 1.
                   Click(main.btnRakuSelectPageGo)
                   Assert.Equal(page1, Column(main.dgvAffiliList, 3))
               End Sub)
    End Sub

    <Fact>
    Public Sub FortyItemsAppendTwoRequestsOfTwenty()
        Ui.Run(Sub()
                   Dim g = BestGenre()
                   Dim main = Search(g.Item1, "", "40")
                   Assert.Empty(Ui.Shown)
                   ' 40 a page shows all items when there are fewer than 40.
                   Dim n = Math.Min(40, g.Item3)
                   Assert.Equal(n, main.dgvAffiliList.Rows.Count)
                   ' Running numbers run 1 to n with no gap where the second request begins.
                   Assert.Equal(Enumerable.Range(1, n).ToArray(), main.dgvAffiliList.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells(12).Value)).ToArray())
                   ' Pages are counted in units of 40, e.g. 85 items give 3.
                   Assert.Equal(CInt(Math.Ceiling(g.Item3 / 40)), main.cboxRakuPageNum.Items.Count)
                   ' Only when there are more than 20 items does a second request of 20 bring
                   ' rows.
                   If g.Item3 > 20 Then
                       ' Row 21 is the first item of the service's second page of 20.
                       Dim second = Ask("operation=ItemSearch&version=2009-04-15&sort=standard&hits=20&page=2&genreId=" & g.Item1)
                       ' Grid row index 20, the 21st row, must be the first item of that second
                       ' page.
                       Assert.Equal(second.GetElementsByTagName("itemCode")(0).InnerText, CStr(main.dgvAffiliList(3, 20).Value))
                   End If
               End Sub)
    End Sub

    <Fact>
    Public Sub FilterToggleHidesAndShowsRows()
        Ui.Run(Sub()
                   Dim main = F()
                   ' All four filters are cleared before searching, so every filled row starts
                   ' visible.
                   main.chkShowRakutenTax.Checked = False
                   main.chkShowRakutenPostage.Checked = False
                   main.chkShowRakutenCredit.Checked = False
                   main.chkShowRakutenAvaila.Checked = False
                   Search(BestGenre().Item1, "", "30")
                   ' The same row objects are kept, so toggling a check box changes their Visible
                   ' in place with no new search.
                   Dim rows = main.dgvAffiliList.Rows.Cast(Of DataGridViewRow)().ToList()
                   Assert.True(rows.All(Function(r) r.Visible))
                   main.chkShowRakutenTax.Checked = True
                   ' With the tax filter on, exactly the rows whose column 8 reads 込 are visible.
                   Assert.Equal(rows.Select(Function(r) CStr(r.Cells(8).Value) = "込").ToArray(), rows.Select(Function(r) r.Visible).ToArray())
                   ' Tax is turned off first so only the availability filter decides visibility
                   ' below.
                   main.chkShowRakutenTax.Checked = False
                   main.chkShowRakutenAvaila.Checked = True
                   ' Only rows whose column 21 reads "1" stay visible.
                   Assert.Equal(rows.Select(Function(r) CStr(r.Cells(21).Value) = "1").ToArray(), rows.Select(Function(r) r.Visible).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub DetailClickSetsTheItemAddressAndBuyOpensIt()
        Ui.Run(Sub()
                   Dim main = Search(BestGenre().Item1, "", "10")
                   ' The first visible row, since filters from the form's state can hide some.
                   Dim row = main.dgvAffiliList.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Visible)
                   ' Cleared so the assertion proves the click stored the address.
                   main.RakutenItemAccessURL = Nothing
                   main.dgvAffiliList.CurrentCell = row.Cells(2)
                   Click(main.dgvAffiliList)
                   ' Column 11 holds the item's address.
                   Dim url = CStr(row.Cells(11).Value)
                   Assert.False(String.IsNullOrEmpty(url))
                   Assert.Equal(url, main.RakutenItemAccessURL)
                   ' A stored address enables Buy.
                   Assert.True(main.btnRakutenBuy.Enabled)
                   Click(main.btnRakutenBuy)
                   Assert.Same(main.tabBrowser, main.tabConMain.SelectedTab)
                   Assert.Equal(url, main.tssBrwsCbox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckedRowIsAddedToMyList()
        Ui.Run(Sub()
                   Dim main = Search(BestGenre().Item1, "", "5")
                   ' Emptied first, so the one checked row is the list's only row.
                   main.dgvMyListRakuten.Rows.Clear()
                   main.dgvAffiliList(0, 1).Value = True
                   Click(main.btnAddMyListRaku)
                   Assert.Equal(1, main.dgvMyListRakuten.Rows.Count)
                   ' These columns are copied unchanged from the checked grid row into the list's
                   ' first row.
                   For Each c In {2, 3, 7, 11, 15}
                       Assert.Equal(main.dgvAffiliList(c, 1).Value, main.dgvMyListRakuten(c, 0).Value)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub KeywordThatMatchesNothingShowsNotFoundAndLeavesTheGridEmpty()
        Ui.Run(Sub()
                   ' Genre "0" covers the whole market, so only the keyword can rule out every
                   ' item.
                   Dim main = Search("0", "該当なしzqxj", "20")
                   Assert.Contains(Ui.Shown, Function(s) s.StartsWith("楽天 : 見つかりません"))
                   Assert.Equal(0, main.dgvAffiliList.Rows.Count)
                   Assert.Equal("ヒット数:0件 ", main.tslRakuten.Text)
                   ' Next after a zero-hit search adds no rows.
                   Click(main.btnRakuNext)
                   Assert.Equal(0, main.dgvAffiliList.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub GenreRefreshWritesFilesThatTheTreesLoad()
        Ui.Run(Sub()
                   Dim main = F()
                   ' A unique temporary folder ending in a separator, since file paths are built
                   ' by plain concatenation such as dir & "MainGenre".
                   Dim dir = Path.Combine(Path.GetTempPath(), "rgenre-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
                   Try
                       ' Pointing the form at the empty folder makes the tree reload find no genre
                       ' files.
                       main.RakuGenreDir = dir
                       main.Show()
                       main.tabConMain.SelectedTab = main.tabGetRakuRank
                       main.LoadRakuGenreTrees()
                       Assert.True(main.btnRakuGenreRefresh.Visible)
                       ' With no MainGenre file the market tree is empty and the refresh button
                       ' shows.
                       Assert.Equal(0, main.tvRakuGenreNode.Nodes.Count)

                       Ui.Expect(DialogResult.Yes)
                       ' Yes above answers the confirmation; the refresh then fetches the genres
                       ' and writes the files.
                       Click(main.btnRakuGenreRefresh)
                       Assert.Contains(Ui.Shown, Function(s) s.Contains("楽天商品ジャンルを更新しました。"))
                       Assert.True(main.tabConMain.Enabled)
                       Assert.False(main.btnRakuGenreRefresh.Visible)
                       ' MainGenre holds one "id<TAB>name" line per root, starting with genre 0,
                       ' the all-genres entry.
                       Dim roots = File.ReadAllLines(dir & "MainGenre")
                       Assert.Equal("0" & vbTab & "総合(全ジャンル)", roots(0))
                       ' The market and ranking trees both load their roots from the same file.
                       For Each tv In {main.tvRakuGenreNode, main.tvRRankGenreNode}
                           Assert.Equal(roots.Select(Function(l) l.Split(ControlChars.Tab)(1)).ToArray(), tv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
                       Next

                       ' Every genre that has children got its file, whatever its siblings hold.
                       Dim level = roots.Skip(1).Select(Function(l) l.Split(ControlChars.Tab)(0)).ToList()
                       ' Walks up to four levels below the roots: a genre's file must exist
                       ' exactly when the service lists children for it, and each file's lines
                       ' after the first give the next level's ids.
                       For depth = 1 To 4
                           Dim nextLevel As New List(Of String)
                           For Each id In level
                               Dim hasChildren = Ask("operation=GenreSearch&version=2007-04-11&genreId=" & id).GetElementsByTagName("child").Count > 0
                               Assert.Equal(hasChildren, File.Exists(dir & id))
                               If hasChildren Then nextLevel.AddRange(File.ReadAllLines(dir & id).Skip(1).Select(Function(l) l.Split(ControlChars.Tab)(0)))
                           Next
                           level = nextLevel
                       Next

                       ' Selecting a root with children loads them (the file's 全体 header is left out).
                       Dim parent = main.tvRakuGenreNode.Nodes.Cast(Of TreeNode)().First(Function(n) File.Exists(dir & CStr(n.Tag(0))))
                       main.tvRakuGenreNode.SelectedNode = parent
                       ' The node gets one child per file line except the first, the 全体 header.
                       Assert.Equal(File.ReadAllLines(dir & CStr(parent.Tag(0))).Length - 1, parent.Nodes.Count)
                   Finally
                       ' Closed rather than left shown: a shown form that is only finalized when
                       ' the test domain unloads can crash Mono's ToolStrip layout.
                       main.Close()
                       ' The temporary folder is removed even when an assertion fails.
                       If Directory.Exists(dir) Then Directory.Delete(dir, True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GenreRefreshWhoseFirstRequestFailsReturnsFalseAndFreesTheTab()
        Ui.Run(Sub()
                   Dim main = F()
                   ' The folder is never created, since the refresh fails on its first request.
                   Dim dir = Path.Combine(Path.GetTempPath(), "rgenre-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
                   Ui.Expect(DialogResult.Yes)
                   ' The replacement answers 404 for any host but the services it stands for.
                   Assert.False(Global.楽々ショッピー.RakutenWebServiceAPI.RakutenGenreIDSrch.rakutenGenreGetMain("http://nowhere.example/rest?", "2007-04-11", dir, main.tabConMain))
                   Assert.True(main.tabConMain.Enabled)
                   ' The failure must not leave any message window open.
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(x) TypeOf x Is Global.楽々ショッピー.Msg AndAlso x.Visible)
                   Assert.Contains(Ui.Shown, Function(s) s.Contains("楽天商品ジャンルの更新に失敗しました。"))
               End Sub)
    End Sub

    <Fact>
    Public Sub GenreRankingFillsTheGridAndShowsADetail()
        Ui.Run(Sub()
                   Dim main = F()
                   Dim g = BestGenre()
                   ' Genre mode enables the genre group and disables the age and sex group.
                   main.rbtnRRankGenre.Checked = True
                   Assert.True(main.GroupBox3.Enabled)
                   Assert.False(main.gboxRRankAgeSex.Enabled)
                   SelectGenre(main.tvRRankGenreNode, g.Item1, g.Item2)
                   ' The ranking query is built from the selected node and ends with its genre id.
                   Dim url = main.RakuRankingUrlMake()
                   Assert.Contains("&operation=ItemRanking&", url)
                   Assert.EndsWith("&genreId=" & g.Item1, url)
                   Ui.Expect(DialogResult.OK)
                   Click(main.btnRRankGet)
                   Assert.Empty(Ui.Shown)
                   Assert.NotEqual(0, main.dgvRRank.Rows.Count)
                   ' Column 0 is the rank, 1位 on the first row.
                   Assert.Equal("1位", main.dgvRRank(0, 0).Value)
                   Assert.NotEqual("", main.lblRRankingStatus.Text)
                   main.dgvRRank.CurrentCell = main.dgvRRank(2, 0)
                   Click(main.dgvRRank)
                   ' Clicking a row stores its column 11 address for Buy.
                   Assert.Equal(CStr(main.dgvRRank(11, 0).Value), main.RRankingItemAccessURL)
                   Click(main.btnRRankingBuy)
                   ' Buy opens the stored address in the browser's address box.
                   Assert.Equal(main.RRankingItemAccessURL, main.tssBrwsCbox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RankingRowWithoutImageAfterAnInvalidItemKeepsItsData()
        Ui.Run(Sub()
                   Dim main = F()
                   ' Emptied, and items are queued directly into the reader's list, so no request
                   ' is made.
                   main.dgvRRank.Rows.Clear()
                   ' An image flag without an image address is what marks an item invalid.
                   Rank.arrRakuRankItem.Add(New Rank.rakuRankItem With {.title = "a", .imageFlag = 1})
                   ' A valid item after the invalid one must still show all its values.
                   Rank.arrRakuRankItem.Add(New Rank.rakuRankItem With {.title = "b", .desc = "c", .price = 500, .availability = 1})
                   Ui.Expect(DialogResult.OK)
                   ' Fills the ranking grid from the queued items.
                   Rank.RakuRankingExpFDGV(main.dgvRRank)
                   Assert.Empty(Ui.Shown)
                   ' The invalid item gets the 無効なアイテム label in place of its title.
                   Assert.Equal({"無効なアイテム", "b"}, Column(main.dgvRRank, 2))
                   ' Row 1 keeps title, description, price and availability; availability 1 shows
                   ' as ○.
                   Assert.Equal({"b", "c", "500", "○"}, {2, 4, 7, 10}.Select(Function(c) CStr(main.dgvRRank(c, 1).Value)))
               End Sub)
    End Sub

    <Fact>
    Public Sub AgeSexRankingSendsAgeAndSex()
        Ui.Run(Sub()
                   Dim main = F()
                   ' Age and sex mode disables the genre group and enables its own.
                   main.rbtnRRankAgeSex.Checked = True
                   Assert.False(main.GroupBox3.Enabled)
                   Assert.True(main.gboxRRankAgeSex.Enabled)
                   main.cboxRRankAge.SelectedItem = "指定なし"
                   main.cboxRRankSex.SelectedItem = "指定しない"
                   ' With no age or sex chosen, the query ends at the version with no age or sex
                   ' parameter.
                   Assert.EndsWith("&operation=ItemRanking&version=2009-04-15", main.RakuRankingUrlMake())
                   main.cboxRRankAge.SelectedItem = "50代以上"
                   main.cboxRRankSex.SelectedItem = "男性"
                   ' 50代以上 sends age=50 and 男性 sends sex=0.
                   Assert.EndsWith("&age=50&sex=0", main.RakuRankingUrlMake())
                   main.cboxRRankAge.SelectedItem = "20代"
                   main.cboxRRankSex.SelectedItem = "女性"
                   ' 20代 sends age=20 and 女性 sends sex=1.
                   Assert.EndsWith("&age=20&sex=1", main.RakuRankingUrlMake())
                   Ui.Expect(DialogResult.OK)
                   Click(main.btnRRankGet)
                   Assert.Empty(Ui.Shown)
                   Assert.NotEqual(0, main.dgvRRank.Rows.Count)
                   Assert.Equal("1位", main.dgvRRank(0, 0).Value)
               End Sub)
    End Sub
End Class
