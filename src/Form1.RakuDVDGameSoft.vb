' Builds Rakuten Books search requests for the DVD/Blu-ray, video game and packaged software tabs.
' It fills the game and software genre tree views lazily from tab-separated files under the
' application's rgenre folder, and runs paged game and software searches. A search starts in
' RakutenGameSearch or RakutenSoftSearch, which turn the chosen item count into a number of
' 20-item requests. The loop methods then build each request URL through the matching
' ...SrchURLGet method, pass it to the matching XML reader, and hand the resulting counts to
' RakutenBooksNavigationShow. Each genre node's Tag is an object array of genre code and load
' flag, and the URL builders read the selected node's code from it. Both loops write the same page
' label, page combo box and status text.
Imports System
Imports System.IO
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Security
Imports ADODB

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Filed "
    ''' <summary>
    ''' Passed unchanged as the first argument (and RakutenDevID as the second) to every
    ''' RakuBooksSrchUrlMake call in this file.
    ''' </summary>
    Public rAffiliID As String
    Public RakutenDevID As String
    ''' <summary>
    ''' Navigation counters handed to RakutenBooksNavigationShow as its last argument, one by the
    ''' game loop and the other by the software loop.
    ''' </summary>
    Public rakuGamePnavCnt As Integer
    Public rakuSoftPnavCnt As Integer
    ''' <summary>
    ''' Root of the genre files. Its Game\ and Software\ subfolders hold one file per genre code,
    ''' named exactly by the code, and each line holds a child code and a display name separated by
    ''' a tab.
    ''' </summary>
    Public RakuGenreDir As String = Application.StartupPath & "\rgenre\"
#End Region

#Region " 楽天DVD/BD検索 "
    ''' <summary>
    ''' Collects the DVD/Blu-ray inputs, adds each typed value that is not yet in its combo box's
    ''' drop-down list, and asks RakuBooksSrchUrlMake to build the request, which comes back through
    ''' rakuReqXml. It returns True only when the builder returns True. A False from the builder or
    ''' any exception leaves it False; with no tree node selected, SelectedNode is Nothing, so
    ''' reading its Tag throws, and the exception is shown and traced.
    ''' </summary>
    Private Function RakuDVDBDSrchURLGet(ByVal hits As Integer, ByVal pNum As Integer, ByRef rakuReqXml As String) As Boolean
        Dim urlMadeFlg As Boolean = False
        Try
            Dim availaNum As Integer = 0
            ' Fixed size argument; the game search sends the same 99.
            Dim sizeNum As Integer = 99
            '検索ワード取得
            Dim WSearchTitle As String = Me.cboxRDVDTitle.Text
            ' Each of the four blocks below compares the typed text with every existing item's
            ' ToString and adds it only when none matches, so repeated searches do not duplicate
            ' history entries.
            Dim inHistoryFlg As Boolean = False
            For Each tlt As Object In cboxRDVDTitle.Items
                If tlt.ToString = WSearchTitle Then
                    inHistoryFlg = True
                    Exit For
                End If
            Next
            If inHistoryFlg = False Then cboxRDVDTitle.Items.Add(WSearchTitle)
            Dim WSearchArtist As String = Me.cboxRDVDArtist.Text
            inHistoryFlg = False
            For Each art As Object In Me.cboxRDVDArtist.Items
                If art.ToString = WSearchArtist Then
                    inHistoryFlg = True
                    Exit For
                End If
            Next
            If inHistoryFlg = False Then Me.cboxRDVDArtist.Items.Add(WSearchArtist)
            Dim WSearchLabel As String = Me.cboxRDVDLabel.Text
            inHistoryFlg = False
            For Each lbl As Object In Me.cboxRDVDLabel.Items
                If lbl.ToString = WSearchLabel Then
                    inHistoryFlg = True
                    Exit For
                End If
            Next
            If inHistoryFlg = False Then Me.cboxRDVDLabel.Items.Add(WSearchLabel)
            Dim WSearchJANCode As String = Me.cboxRDVDJANCode.Text
            inHistoryFlg = False
            For Each jnc As Object In Me.cboxRDVDJANCode.Items
                If jnc.ToString = WSearchJANCode Then
                    inHistoryFlg = True
                    Exit For
                End If
            Next
            If inHistoryFlg = False Then Me.cboxRDVDJANCode.Items.Add(WSearchJANCode)
            ' Tag(0) holds the genre code that GenreTreeNodeOpen stores on each child node it
            ' creates.
            Dim genreCodeText As String = Me.tvRakuDVDBDGenreNode.SelectedNode.Tag(0).ToString
            ' The stock filter is sent as the drop-down's zero-based position, not its text, and
            ' is -1 when nothing is selected.
            availaNum = Me.cboxRDVDStock.SelectedIndex
            Dim srchSort As String = Me.cboxRDVDSort.SelectedItem
            Dim booksSrch As String = "BooksDVDSearch"

            ' Arguments are positional: title goes in the third slot, artist in the fifth, label
            ' in the seventh and JAN code in the eleventh. Empty strings fill the slots the game
            ' search uses for hardware (eighth) and maker code (tenth).
            If RakutenBooksSrchQueryHelper.RakuBooksSrchUrlMake(rAffiliID, RakutenDevID, _
                                               WSearchTitle, "", _
                                               WSearchArtist, "", _
                                               WSearchLabel, "", _
                                               "", "", WSearchJANCode, _
                                               sizeNum, genreCodeText, _
                                               hits, pNum, _
                                               availaNum, srchSort, _
                                               booksSrch, rakuReqXml) = False Then Exit Try
            urlMadeFlg = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenDVDBD ItemGet exError] : " + ex.Message)
        End Try
        Return urlMadeFlg
    End Function

#End Region

#Region " 楽天ゲームノードをTVに表示 "
    ''' <summary>
    ''' Runs before every selection, so a node's children load from the Game folder the first time
    ''' it is selected; the load flag makes later selections of it do nothing.
    ''' </summary>
    Private Sub tvRakuGameGenreNode_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvRakuGameGenreNode.BeforeSelect
        Dim genreDirPath As String = RakuGenreDir + "Game\"
        GenreTreeNodeOpen(e.Node, genreDirPath)
    End Sub
#End Region

#Region " ノードをTVに表示 "
    ''' <summary>
    ''' Adds child genre nodes from the file named after the node's genre code. Tag(1) is a load
    ''' flag: 0 means not yet read and 1 means already tried. The flag is set before the file check,
    ''' so a node whose file is missing stays a leaf and is not checked again. A read that throws
    ''' midway keeps the children added so far and is not retried.
    ''' </summary>
    Private Sub GenreTreeNodeOpen(ByVal curTViewNode As TreeNode, ByVal genreDirPath As String)
        Try
            Dim nodeInfo As String
            Dim nodeArrayInfo() As String
            Dim nodeCode As String
            ' A node shown as 全体 is not expanded here; only its code is read.
            If curTViewNode.Text = "全体" Then
                nodeInfo = curTViewNode.Tag(0)
            ElseIf curTViewNode.Tag(1) = 0 Then
                curTViewNode.Tag(1) = 1
                nodeCode = curTViewNode.Tag(0).ToString
                If File.Exists(genreDirPath + nodeCode) Then
                    Using sr As New StreamReader(genreDirPath + nodeCode)
                        Dim nodesObj() As Object
                        Dim trNode As TreeNode
                        While sr.Peek <> -1
                            ' Each line needs a tab between code and display name; a line without
                            ' one makes nodeArrayInfo(1) throw, which the catch reports.
                            nodeArrayInfo = Split(sr.ReadLine, vbTab)
                            nodeInfo = nodeArrayInfo(0)
                            Dim disGenreText As String = nodeArrayInfo(1)
                            ' Each new child starts with flag 0, so it loads its own children when
                            ' first selected.
                            nodesObj = {nodeInfo, 0}
                            ' Lines whose display name is 全体 are skipped, so no such child is
                            ' added under a loaded node.
                            If disGenreText <> "全体" Then
                                '見つからない場合はジャンルがないので展開しない。（最後のジャンル）
                                'ノード表示情報（ジャンル情報・サーチフラグ）
                                'サーチフラグ 0=見る 1=見ている最中 2=見終った
                                trNode = curTViewNode.Nodes.Add(disGenreText)
                                trNode.Tag = nodesObj
                            End If
                        End While
                    End Using
                    ' Called whenever the file exists, even if no lines produced children.
                    curTViewNode.Expand()
                End If
            ElseIf curTViewNode.Tag(1) = 1 Then
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ノード展開エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenGenreNodeExpand exError] : " + ex.Message)
        End Try
    End Sub

#End Region

#Region " 楽天ビデオゲーム検索スタート "
    ''' <summary>
    ''' Maps the chosen count to the number of 20-item requests behind one displayed page: 40 gives
    ''' 2, 60 gives 3, 80 gives 4 and 100 gives 5. Any other value, including 20 or no selection,
    ''' takes the single-request path.
    ''' </summary>
    Private Sub RakutenGameSearch(ByVal pNum As Integer)
        Select Case cboxRGameCnt.SelectedItem
            Case "40" ' 40本検索 2ページ繰りかえし
                RakutenGameSrchLoopMain(pNum, 2)
            Case "60" ' 60本検索 3ページ繰りかえし
                RakutenGameSrchLoopMain(pNum, 3)
            Case "80" ' 80本検索 4ページ繰りかえし
                RakutenGameSrchLoopMain(pNum, 4)
            Case "100" ' 100本検索 5ページ繰りかえし
                RakutenGameSrchLoopMain(pNum, 5)
            Case Else ' 20本検索（1回のみ）
                RakutenGameSrchLoopMain(pNum, 1)
        End Select
    End Sub
#End Region


#Region " 楽天ビデオゲーム検索メインループ "
    ''' <summary>
    ''' Runs one displayed page of game results. With lpCnt 1, one request of the combo's item count
    ''' is made and the service's own paging is shown. Otherwise lpCnt requests of 20 items each are
    ''' made, and the hit count is regrouped into pages of 20*lpCnt items. A False from URL building
    ''' or XML reading exits before the page controls are touched.
    ''' </summary>
    Private Sub RakutenGameSrchLoopMain(ByVal pNum As Integer, ByVal lpCnt As Integer)
        Dim hitCnt As Integer, firstID As Integer, pageNo As Integer, _
        endNo As Integer, pageCount As Integer, hits As Integer
        Dim reqUrl As String = ""
        Dim pageOffset As Integer = 0
        Dim nextFlg As Boolean = False
        Try
            If lpCnt = 1 Then
                ' The combo's selected item is converted to the request size, e.g. 20.
                If RakuGameSrchURLGet(Me.cboxRGameCnt.SelectedItem, pNum, reqUrl) = False Then
                    '要素がなし（0件hit）ならメッセージClose
                    My.Forms.Msg.lblSearching.Text = ""
                    My.Forms.Msg.Close()
                    Exit Sub
                End If
                ' The values left in hitCnt, pageNo, firstID, endNo, hits and pageCount after this
                ' call drive the navigation and page controls below.
                If RakutenWebServiceAPI.RakutenGameAnalyzeExp.RakuGameReadXmlDoc(reqUrl, hitCnt, pageNo, firstID, endNo, hits, pageCount) = False Then Exit Sub
                ' nextFlg is False on this path and True for every batch on the multi-request
                ' path.
                RakutenBooksNavigationShow(nextFlg, pageCount, pageNo, firstID, endNo, hitCnt, Me.rakuGamePnavCnt)
            Else
                ' Maps the displayed page to the first service page: pageOffset = lpCnt*(pNum-1).
                ' For example, 60 items (lpCnt 3) on displayed page 2 gives offset 3, so service
                ' pages 4, 5 and 6 are requested; page 1 keeps offset 0.
                If pNum >= 2 Then pageOffset = (lpCnt * pNum) - lpCnt
                ' 繰り返し取得と処理をlpCnt回繰り返し
                For i As Integer = 1 To lpCnt
                    nextFlg = True
                    '20件ずつ検索・取得
                    If RakuGameSrchURLGet(20, pageOffset + i, reqUrl) = False Then Exit Sub
                    If RakutenWebServiceAPI.RakutenGameAnalyzeExp.RakuGameReadXmlDoc(reqUrl, hitCnt, pageNo, firstID, endNo, hits, pageCount) = False Then Exit Sub
                    ' 最後に見直し、最終ページを更新
                    Dim lastFlg As Boolean = (i = lpCnt OrElse pageOffset + i >= pageCount)
                    If lastFlg Then
                        '20件ずつ検索を繰り返した最後に、アクティブLastPage確認/更新
                        pageCount = CInt(Math.Ceiling(hitCnt / (20 * lpCnt)))
                        If pageCount < 1 Then
                            pageCount = 1
                            pageNo = 1
                        ElseIf Int(pageCount) < pageCount Then
                            pageCount = Int(pageCount) + 1
                            pageNo = pNum
                        Else
                            pageCount = Int(pageCount)
                            pageNo = pNum
                        End If
                    End If
                    ' Earlier batches pass the service's own 20-item pageNo and pageCount; only
                    ' the last batch passes the recomputed displayed-page values.
                    RakutenBooksNavigationShow(nextFlg, pageCount, pageNo, firstID, endNo, hitCnt, Me.rakuGamePnavCnt)
                    ' After the service's last 20-item page the remaining requests are skipped.
                    If lastFlg Then Exit For
                Next
            End If
            ' RakutenSoftSrchLoopMain writes these same page controls.
            lblRBooksCurrentPage.Text = pageNo & "ページ目"
            ' The page list is rebuilt from 1 to pageCount on each run, and stays empty when
            ' pageCount is 0.
            cboxRBooksPageNum.Items.Clear()
            For i As Integer = 1 To pageCount
                Me.cboxRBooksPageNum.Items.Add(i)
            Next
            ' The page list is 1-based and SelectedIndex is 0-based. A pageNo outside
            ' 1..pageCount throws, and the catch below reports it.
            cboxRBooksPageNum.SelectedIndex = pageNo - 1
            lblRBooksPageCount.Text = "/ " & pageCount & "ページ目に"
            tslRakuBooks.Text = "ヒット数:" & hitCnt & "件 "
        Catch ex As Exception
            MessageBox.Show(ex.Message, "楽天書籍検索メインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[Rakuten LoopSrchMain exError] : " + ex.Message)
        End Try
    End Sub

#End Region

#Region " 楽天ビデオゲーム検索 "
    ''' <summary>
    ''' Game counterpart of RakuDVDBDSrchURLGet, with the same history and True/False rules, using
    ''' hardware and maker code in place of artist and JAN code.
    ''' </summary>
    Private Function RakuGameSrchURLGet(ByVal hits As Integer, ByVal pNum As Integer, ByRef rakuReqXml As String) As Boolean
        Dim urlMadeFlg As Boolean = False
        Try
            Dim availaNum As Integer = 0
            Dim sizeNum As Integer = 99
            '検索ワード取得
            Dim WSearchTitle As String = Me.cboxRGameTitle.Text
            Dim inHistoryFlg As Boolean = False
            For Each tlt As Object In cboxRGameTitle.Items
                If tlt.ToString = WSearchTitle Then
                    inHistoryFlg = True
                    Exit For
                End If
            Next
            If inHistoryFlg = False Then cboxRGameTitle.Items.Add(WSearchTitle)
            Dim WSearchHard As String = Me.cboxRGameHard.Text
            inHistoryFlg = False
            For Each hard As Object In Me.cboxRGameHard.Items
                If hard.ToString = WSearchHard Then
                    inHistoryFlg = True
                    Exit For
                End If
            Next
            If inHistoryFlg = False Then Me.cboxRGameHard.Items.Add(WSearchHard)
            Dim WSearchLabel As String = Me.cboxRGameLabel.Text
            inHistoryFlg = False
            For Each lbl As Object In Me.cboxRGameLabel.Items
                If lbl.ToString = WSearchLabel Then
                    inHistoryFlg = True
                    Exit For
                End If
            Next
            If inHistoryFlg = False Then Me.cboxRGameLabel.Items.Add(WSearchLabel)
            Dim WSearchMakerCode As String = Me.cboxRGameMakerCode.Text
            inHistoryFlg = False
            For Each mkc As Object In Me.cboxRGameMakerCode.Items
                If mkc.ToString = WSearchMakerCode Then
                    inHistoryFlg = True
                    Exit For
                End If
            Next
            If inHistoryFlg = False Then Me.cboxRGameMakerCode.Items.Add(WSearchMakerCode)
            ' The game tree's selected node supplies the genre code; with no selection this throws
            ' and the method returns False.
            Dim genreCodeText As String = Me.tvRakuGameGenreNode.SelectedNode.Tag(0).ToString
            availaNum = Me.cboxRGameStock.SelectedIndex
            Dim srchSort As String = Me.cboxRGameSort.SelectedItem
            Dim booksSrch As String = "BooksGameSearch"

            ' Here the title fills the third slot, the label the seventh, hardware the eighth and
            ' maker code the tenth. The artist (fifth) and JAN (eleventh) slots stay empty, and
            ' booksSrch carries BooksGameSearch instead of BooksDVDSearch.
            If RakutenBooksSrchQueryHelper.RakuBooksSrchUrlMake(rAffiliID, RakutenDevID, _
                                               WSearchTitle, "", _
                                               "", "", WSearchLabel, WSearchHard, _
                                               "", WSearchMakerCode, _
                                               "", sizeNum, genreCodeText, _
                                               hits, pNum, _
                                               availaNum, srchSort, _
                                               booksSrch, rakuReqXml) = False Then Exit Try
            urlMadeFlg = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "検索条件取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenDVDBD ItemGet exError] : " + ex.Message)
        End Try
        Return urlMadeFlg
    End Function

#End Region

#Region " 楽天ソフトウェアノードをTVに表示 "
    ''' <summary>
    ''' Same lazy loading as the game tree, reading from the Software subfolder.
    ''' </summary>
    Private Sub tvRakuSoftGenreNode_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvRakuSoftGenreNode.BeforeSelect
        Dim genreDirPath As String = RakuGenreDir + "Software\"
        rakuSoftGenreTvOpen(e.Node, genreDirPath)
    End Sub
#End Region

#Region " ノードをTVに表示 "
    ''' <summary>
    ''' Same logic as GenreTreeNodeOpen: Tag holds the genre code and load flag, the flag is set
    ''' before reading, and lines named 全体 are skipped.
    ''' </summary>
    Private Sub rakuSoftGenreTvOpen(ByVal curTViewNode As TreeNode, ByVal genreDirPath As String)
        Try
            Dim nodeInfo As String
            Dim nodeArrayInfo() As String
            Dim nodeCode As String
            If curTViewNode.Text = "全体" Then
                nodeInfo = curTViewNode.Tag(0)
            ElseIf curTViewNode.Tag(1) = 0 Then
                ' Setting the flag first makes a later selection exit at the branch below, even if
                ' this read fails.
                curTViewNode.Tag(1) = 1
                nodeCode = curTViewNode.Tag(0).ToString
                If File.Exists(genreDirPath + nodeCode) Then
                    Using sr As New StreamReader(genreDirPath + nodeCode)
                        Dim nodesObj() As Object
                        Dim trNode As TreeNode
                        While sr.Peek <> -1
                            nodeArrayInfo = Split(sr.ReadLine, vbTab)
                            nodeInfo = nodeArrayInfo(0)
                            Dim disGenreText As String = nodeArrayInfo(1)
                            nodesObj = {nodeInfo, 0}
                            If disGenreText <> "全体" Then
                                '見つからない場合はジャンルがないので展開しない。（最後のジャンル）
                                'ノード表示情報（ジャンル情報・サーチフラグ）
                                'サーチフラグ 0=見る 1=見ている最中 2=見終った
                                trNode = curTViewNode.Nodes.Add(disGenreText)
                                trNode.Tag = nodesObj
                            End If
                        End While
                    End Using
                    curTViewNode.Expand()
                End If
            ElseIf curTViewNode.Tag(1) = 1 Then
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ノード展開エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenGenreNodeExpand exError] : " + ex.Message)
        End Try
    End Sub

#End Region

#Region " 楽天パッケージソフト検索スタート "
    ''' <summary>
    ''' Same count-to-request mapping as RakutenGameSearch, driven by the software count box.
    ''' </summary>
    Private Sub RakutenSoftSearch(ByVal pNum As Integer)
        Select Case cboxRSoftCnt.SelectedItem
            Case "40" ' 40本検索 2ページ繰りかえし
                RakutenSoftSrchLoopMain(pNum, 2)
            Case "60" ' 60本検索 3ページ繰りかえし
                RakutenSoftSrchLoopMain(pNum, 3)
            Case "80" ' 80本検索 4ページ繰りかえし
                RakutenSoftSrchLoopMain(pNum, 4)
            Case "100" ' 100本検索 5ページ繰りかえし
                RakutenSoftSrchLoopMain(pNum, 5)
            Case Else ' 20本検索（1回のみ）
                RakutenSoftSrchLoopMain(pNum, 1)
        End Select
    End Sub
#End Region

#Region " 楽天パッケージソフト検索メインループ "
    ''' <summary>
    ''' Software counterpart of RakutenGameSrchLoopMain, with the same offset, last-page and
    ''' page-count rules. Only the URL builder, XML reader, navigation counter and error caption
    ''' differ.
    ''' </summary>
    Private Sub RakutenSoftSrchLoopMain(ByVal pNum As Integer, ByVal lpCnt As Integer)
        Dim hitCnt As Integer, firstID As Integer, pageNo As Integer, _
        endNo As Integer, pageCount As Integer, hits As Integer
        Dim reqUrl As String = ""
        Dim pageOffset As Integer = 0
        Dim nextFlg As Boolean = False
        Try
            If lpCnt = 1 Then
                ' On the single-request path the item count comes straight from the combo box's
                ' selected item.
                If RakuSoftSrchURLGet(Me.cboxRSoftCnt.SelectedItem, pNum, reqUrl) = False Then
                    '要素がなし（0件hit）ならメッセージClose
                    My.Forms.Msg.lblSearching.Text = ""
                    My.Forms.Msg.Close()
                    Exit Sub
                End If
                If RakutenWebServiceAPI.RakutenSoftAnalyzeExp.RakuSoftReadXmlDoc(reqUrl, hitCnt, pageNo, firstID, endNo, hits, pageCount) = False Then Exit Sub
                RakutenBooksNavigationShow(nextFlg, pageCount, pageNo, firstID, endNo, hitCnt, Me.rakuSoftPnavCnt)
            Else
                ' Displayed page pNum starts at service page lpCnt*(pNum-1)+1, e.g. lpCnt 2 and
                ' pNum 3 start at service page 5.
                If pNum >= 2 Then pageOffset = (lpCnt * pNum) - lpCnt
                ' 繰り返し取得と処理をlpCnt回繰り返し
                For i As Integer = 1 To lpCnt
                    nextFlg = True
                    '20件ずつ検索・取得
                    If RakuSoftSrchURLGet(20, pageOffset + i, reqUrl) = False Then Exit Sub
                    If RakutenWebServiceAPI.RakutenSoftAnalyzeExp.RakuSoftReadXmlDoc(reqUrl, hitCnt, pageNo, firstID, endNo, hits, pageCount) = False Then Exit Sub
                    ' 最後に見直し、最終ページを更新
                    Dim lastFlg As Boolean = (i = lpCnt OrElse pageOffset + i >= pageCount)
                    If lastFlg Then
                        '20件ずつ検索を繰り返した最後に、アクティブLastPage確認/更新
                        pageCount = CInt(Math.Ceiling(hitCnt / (20 * lpCnt)))
                        If pageCount < 1 Then
                            pageCount = 1
                            pageNo = 1
                        ElseIf Int(pageCount) < pageCount Then
                            pageCount = Int(pageCount) + 1
                            pageNo = pNum
                        Else
                            pageCount = Int(pageCount)
                            pageNo = pNum
                        End If
                    End If
                    RakutenBooksNavigationShow(nextFlg, pageCount, pageNo, firstID, endNo, hitCnt, Me.rakuSoftPnavCnt)
                    ' Stops the batch after the service's last page.
                    If lastFlg Then Exit For
                Next
            End If
            ' These lines overwrite whatever the last game search left in the shared page
            ' controls.
            lblRBooksCurrentPage.Text = pageNo & "ページ目"
            cboxRBooksPageNum.Items.Clear()
            For i As Integer = 1 To pageCount
                Me.cboxRBooksPageNum.Items.Add(i)
            Next
            ' Throws if pageNo is outside the rebuilt list, and the catch reports it.
            cboxRBooksPageNum.SelectedIndex = pageNo - 1
            lblRBooksPageCount.Text = "/ " & pageCount & "ページ目に"
            tslRakuBooks.Text = "ヒット数:" & hitCnt & "件 "
        Catch ex As Exception
            MessageBox.Show(ex.Message, "楽天ソフトウェア検索メインエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[RakutenSoft LoopSrchMain exError] : " + ex.Message)
        End Try
    End Sub

#End Region

End Class
