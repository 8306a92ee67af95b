Imports System.Drawing

''' <summary>The My List tab, the item context menu on the result grids, and CSV export.</summary>
Public Class MyListTests
    ''' <summary>Runs body with the window shown, the My List grids empty and tab open.</summary>
    Private Shared Sub OnTab(ByVal tab As Func(Of Form1, TabPage), ByVal body As Action(Of Form1))
        Ui.Run(Sub()
                   Dim f = Global.楽々ショッピー.My.MyProject.Forms.Form1
                   f.Show()
                   ' Clearing all four My List grids lets each test count and index its rows from
                   ' zero.
                   For Each g In {f.dgvMyListRakuten, f.dgvMyListAmazon, f.dgvMyListRBooks, f.dgvMyListRTravel}
                       g.Rows.Clear()
                   Next
                   f.tabConMain.SelectedTab = tab(f)
                   Ui.Expect(DialogResult.OK)
                   body(f)
               End Sub)
    End Sub

    ''' <summary>Searches the Amazon books category for 入門 (7 items).</summary>
    Private Shared Sub AmazonSearch(ByVal f As Form1)
        f.tvAmazonGenreNode.SelectedNode = f.tvAmazonGenreNode.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "本")
        f.cboxAmazonKw.Text = "入門"
        f.btnAmazonSrch.PerformClick()
    End Sub

    ''' <summary>Right-clicks cell (col, row) as Mono does (Show from code sets no SourceControl), then picks item.</summary>
    Private Shared Sub Pick(ByVal f As Form1, ByVal dgv As DataGridView, ByVal col As Integer, ByVal row As Integer, Optional ByVal item As ToolStripItem = Nothing)
        Dim r = dgv.GetCellDisplayRectangle(col, row, False)
        ' The centre of the cell is turned into screen coordinates, because both the cursor
        ' position and the message below use screen points.
        Dim pt = dgv.PointToScreen(New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        Cursor.Position = pt
        ' The point is packed with Y in the high 16 bits and X in the low 16. For example, (300,
        ' 200) gives 200 << 16 Or 300 = 13107500.
        Dim m = Message.Create(dgv.Handle, &H7B, dgv.Handle, New IntPtr(pt.Y << 16 Or pt.X))
        ' WndProc is protected, so reflection is used to deliver the message to the grid as if it
        ' came from the window system; the menu then opens on the cell under the cursor.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {m})
        If item IsNot Nothing Then item.PerformClick()
        ' Closing the menu after each pick makes the next Pick open it again from the closed
        ' state.
        f.ctmItemList.Close()
    End Sub

    ''' <summary>The page the one open preview window was given.</summary>
    Private Shared Function Preview() As String
        ' Single throws when no preview window, or more than one, is open, so a button that failed
        ' to open a preview fails here.
        Return GetType(PreviewBrowser).GetField("PREVIEW_HTML", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Application.OpenForms.OfType(Of PreviewBrowser)().Single())
    End Function

    Private Shared Function Col(ByVal dgv As DataGridView, ByVal c As Integer) As String()
        Return dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(c).Value)).ToArray()
    End Function

    <Fact>
    Public Sub TravelRowDetailSetsItsFieldsAndTheButtonsOpenReserveHotelAndMap()
        OnTab(Function(f) f.tabBookmark, Sub(f)
            ' Index 3 of the My List tabs is the travel page, the grid filled below.
            f.tabConMyList.SelectedIndex = 3
            Dim g = f.dgvMyListRTravel
            g.Rows.Add()
            ' The pairs map columns to values: 3 and 4 get the room and hotel name, 25 and 26 get
            ' the two addresses, and 29 and 30 get latitude and longitude.
            For Each kv In {(3, "和室"), (4, "湯の宿 汐見"), (25, "http://h/1/"), (26, "http://r/1/"), (29, "35.1"), (30, "139.2")}
                g(kv.Item1, 0).Value = kv.Item2
            Next
            g.CurrentCell = g(3, 0)
            f.dgvItemList_Click(g, EventArgs.Empty)
            Assert.Empty(Ui.Shown)
            Assert.Equal({"RTravel", "湯の宿 汐見", "35.1", "139.2"}, {f.MyListCurrentType, f.MyListRTravelHotelNameForMap, f.MyListRTravelLatitude, f.MyListRTravelLongitude})
            Assert.True(f.btnMyList2.Enabled AndAlso f.btnMyList3.Enabled)
            ' The first button opens the column 26 address and the second opens the column 25
            ' address. The test goes back to the My List tab before each later button, so every
            ' press starts from the same tab.
            f.btnMyList1.PerformClick()
            Assert.Equal("http://r/1/", f.tssBrwsCbox.Text)
            f.tabConMain.SelectedTab = f.tabBookmark
            f.btnMyList2.PerformClick()
            Assert.Equal("http://h/1/", f.tssBrwsCbox.Text)
            f.tabConMain.SelectedTab = f.tabBookmark
            f.btnMyList3.PerformClick()
            ' The hotel name URL-encoded, centred on latitude,longitude.
            Assert.Contains("q=%e6%b9%af%e3%81%ae%e5%ae%bf+%e6%b1%90%e8%a6%8b&amp;sll=35.1,139.2&amp;", Preview())
            ' Ampersands show as &amp; because the map address is embedded in the preview HTML.
            ' The map is centred on the row's coordinates at zoom 14.
            Assert.Contains("&amp;ll=35.1,139.2&amp;z=14", Preview())
        End Sub)
    End Sub

    <Fact>
    Public Sub AmazonRowAddedFromTheSearchShowsItsBigImage()
        OnTab(Function(f) f.tabGetAmazon, Sub(f)
            AmazonSearch(f)
            ' Checking column 0 of the second hit and then adding makes that hit the only row in
            ' the emptied Amazon My List.
            f.dgvAmazonList(0, 1).Value = True
            f.btnAddMyListAma.PerformClick()
            f.tabConMain.SelectedTab = f.tabBookmark
            f.tabConMyList.SelectedIndex = 1
            f.dgvMyListAmazon.CurrentCell = f.dgvMyListAmazon(2, 0)
            f.dgvItemList_Click(f.dgvMyListAmazon, EventArgs.Empty)
            Assert.Empty(Ui.Shown)
            ' The map button stays disabled for an Amazon row, which has no coordinates.
            Assert.False(f.btnMyList3.Enabled)
            f.btnMyList2.PerformClick()
            ' The big image address that the search wrote in column 22 of the source row is
            ' carried into My List and ends up in the preview's img tag.
            Assert.Contains("<img src=""" & f.dgvAmazonList(22, 1).Value & """ />", Preview())
        End Sub)
    End Sub

    <Fact>
    Public Sub MenuTakesTheRowUnderTheMouseShowsItsDetailAndOffersOnlyWhatTheGridHas()
        OnTab(Function(f) f.tabGetAmazon, Sub(f)
            AmazonSearch(f)
            Pick(f, f.dgvAmazonList, 4, 1, f.ctmItemDetailShow)
            Assert.Equal(f.dgvAmazonList(4, 1), f.dgvAmazonList.CurrentCell)
            ' Picking the detail item on row 1 makes the cell under the mouse current and takes
            ' the item address from that row's column 16.
            Assert.Equal(f.dgvAmazonList(16, 1).Value, f.AmazonItemAccessURL)
            ' Check, check all, clear all, delete checked, add to My List.
            Dim offered = Function(tab As TabPage, g As DataGridView)
                              f.tabConMain.SelectedTab = tab
                              ' An empty grid gets one row so Pick has a cell to right-click.
                              If g.RowCount = 0 Then g.Rows.Add()
                              Pick(f, g, 2, 0)
                              Return {f.ctmItemChk, f.ctmItemChkAll, f.ctmItemUnChkAll, f.ctmItemChkedDel, f.ctmItemAddMyList}.Select(Function(i) i.Enabled)
                          End Function
            Assert.Equal({True, True, True, True, True}, offered(f.tabGetAmazon, f.dgvAmazonList))
            Assert.Equal({False, False, False, False, False}, offered(f.tabGetRakuRank, f.dgvRRank))
            ' Result grids that take checks offer all five items, the ranking grid offers none,
            ' and a My List grid offers all but adding to My List.
            Assert.Equal({True, True, True, True, False}, offered(f.tabBookmark, f.dgvMyListRakuten))
        End Sub)
    End Sub

    <Fact>
    Public Sub MenuChecksAddsDeletesAndCopiesOnTheGridItOpenedOn()
        OnTab(Function(f) f.tabGetAmazon, Sub(f)
            AmazonSearch(f)
            Dim g = f.dgvAmazonList, titles = Col(g, 2)
            Pick(f, g, 2, 0, f.ctmItemChkAll)
            Assert.Equal(titles.Select(Function(t) "True"), Col(g, 0))
            Pick(f, g, 2, 0, f.ctmItemUnChkAll)
            Assert.Equal(titles.Select(Function(t) "False"), Col(g, 0))
            Pick(f, g, 2, 0, f.ctmItemChk)
            Pick(f, g, 2, 2, f.ctmItemChk)
            Pick(f, g, 2, 2, f.ctmItemAddMyList)
            Assert.Equal({titles(0), titles(2)}, Col(f.dgvMyListAmazon, 2))
            ' Checking row 0 a second time unchecks it, so only the row with the third title stays
            ' checked and the delete below removes just that row.
            Pick(f, g, 2, 0, f.ctmItemChk)
            Pick(f, g, 2, 0, f.ctmItemChkedDel)
            Assert.Equal(titles.Where(Function(t, i) i <> 2), Col(g, 2))
            Pick(f, g, 2, 0, f.ctmItemDel)
            ' Delete removes the row under the mouse, the first title, so the rest is the original
            ' list without its first and third titles.
            Assert.Equal(titles.Skip(1).Where(Function(t, i) i <> 1), Col(g, 2))
            Pick(f, g, 2, 0, f.ctmItemCopyToClpcd)
            ' After both deletes, row 0 holds the original second title, and that title is what
            ' goes to the clipboard.
            Assert.Equal(titles(1), Clipboard.GetText())
        End Sub)
    End Sub

    <Fact>
    Public Sub CsvHoldsTheHeaderAndRowsWithoutImageOrCheckColumnsQuotingWhatNeedsIt()
        OnTab(Function(f) f.tabBookmark, Sub(f)
            Dim g = f.dgvMyListRakuten
            ' The second title holds a comma, doubled quotes and a line break, so it reads back as
            ' one field only if the writer quoted it.
            For Each t In {"普通の商品", "A, ""B""" & vbCrLf & "C"}
                Dim i = g.Rows.Add()
                g(2, i).Value = t
                g(11, i).Value = "http://i/" & i
            Next
            Dim path = IO.Path.GetTempFileName(), lines As New List(Of String())
            f.WriteGridCsv(g, path)
            Using p As New Microsoft.VisualBasic.FileIO.TextFieldParser(path) With {.Delimiters = {","}}
                While Not p.EndOfData
                    lines.Add(p.ReadFields())
                End While
            End Using
            IO.File.Delete(path)
            Assert.Equal(3, lines.Count)
            ' The two leading grid columns are left out, so grid column c becomes field c - 2.
            ' That is why the header has ColumnCount - 2 fields and column 11 reads back as field
            ' 9.
            Assert.Equal(g.ColumnCount - 2, lines(0).Length)
            Assert.Equal({"タイトル", "商品コード"}, lines(0).Take(2))
            ' The unset column 3 is written as an empty field, and the line break stays inside the
            ' quoted title rather than splitting the record.
            Assert.Equal({"A, ""B""" & vbCrLf & "C", "", "http://i/1"}, {lines(2)(0), lines(2)(1), lines(2)(9)})
        End Sub)
    End Sub

    <Fact>
    Public Sub ExportOfTheOpenEmptyPageSaysThereIsNothingToWrite()
        OnTab(Function(f) f.tabBookmark, Sub(f)
            f.dgvMyListRakuten.Rows.Add()
            f.tabConMyList.SelectedIndex = 1
            f.tsmItemCSVExp.PerformClick()
            ' The row sits on the Rakuten page, but the open page (index 1) is empty. Export looks
            ' only at the open page, so it reports that there is nothing to write.
            Assert.Equal({"CSV出力: 出力する一覧がありません。"}, Ui.Shown)
        End Sub)
    End Sub
End Class
