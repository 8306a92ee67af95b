Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>ソフトのホームページ(About と同じ)</summary>
    Public SOFT_HOME_URL As String = "http://freeware.example/Rakux2Shoppy/"

#Region " 起動 "
    ''' <summary>
    ''' Every startup step shares one Try, so the first exception skips all later steps. For
    ''' example, a failing CreateDatabase means no settings, search defaults or bookmarks are
    ''' loaded. The error is then only shown and traced.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' ユーザーデータフォルダとジャンルフォルダ
            Directory.CreateDirectory(USER_DATA_DIR_PATH)
            ' Each genre folder is created before any genre file is written into it.
            ' CreateDirectory does nothing for a folder that already exists, so this is harmless
            ' on later runs.
            For Each genreDir As String In New String() {RakuGenreDir, _
                    RakutenWebServiceAPI.RakutenGenreIDSrch.RakutenBooksGenreDir, RakutenWebServiceAPI.RakutenGenreIDSrch.RakutenCDGenreDir, _
                    RakutenWebServiceAPI.RakutenGenreIDSrch.RakutenDVDBDGenreDir, RakutenWebServiceAPI.RakutenGenreIDSrch.RakutenGameGenreDir, _
                    RakutenWebServiceAPI.RakutenGenreIDSrch.RakutenSoftGenreDir}
                Directory.CreateDirectory(genreDir)
            Next

            ' 会員情報データベース
            If Not File.Exists(DATABASE_FILE) Then
                ' Tables are created only when the database file was absent and CreateDatabase
                ' reports success. An existing file is used as it is.
                If DataBaseFunctionHelper.CreateDatabase() Then
                    DataBaseFunctionHelper.CreateTable(TABLENAME_RAKUTEN_ACCOUNT)
                    DataBaseFunctionHelper.CreateTable(TABLENAME_AMAZON_ACCOUNT)
                End If
            End If

            ' 設定の読み込み(初回はファイルがない)
            If File.Exists(SettingFile) Then Settings.LoadFromBinaryFile()
            ' The IDs are copied after the optional load. On a first run they hold whatever
            ' Settings.Instance has when no file was read.
            RakutenDevID = Settings.Instance.RakuDevID
            rAffiliID = Settings.Instance.RakuAfID
            ' A stored index outside a combo's item range makes the SelectedIndex setter throw.
            ' That lands in the Catch below and skips LoadBookmarks.
            ApplySearchDefaults()

            LoadBookmarks()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[Form1_Load exError] : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 保存された検索条件の既定値を各タブに反映する
    ''' </summary>
    Private Sub ApplySearchDefaults()
        With Settings.Instance
            ' A value of -1 leaves the combo unselected. RakutenSearch then falls back to 20 items
            ' when cboxRakuItemCnt has no selection.
            cboxRakuItemCnt.SelectedIndex = .RakuHits
            cboxRakuSort.SelectedIndex = .RakuSort
            cboxAmaCond.SelectedIndex = .AmaCond
            cboxAmaItemCnt.SelectedIndex = .AmaHits
            cboxRBooksCnt.SelectedIndex = .RBooksCnt
            cboxRBooksSize.SelectedIndex = .RBooksSize
            cboxRBooksSort.SelectedIndex = .RBooksSort
            cboxRBooksStock.SelectedIndex = .RBooksStock
            cboxRCDCnt.SelectedIndex = .RCDCnt
            cboxRCDSort.SelectedIndex = .RCDSort
            cboxRCDStock.SelectedIndex = .RCDStock
            cboxRDVDCnt.SelectedIndex = .RDVDCnt
            cboxRDVDSort.SelectedIndex = .RDVDSort
            cboxRDVDStock.SelectedIndex = .RDVDStock
            cboxRGameCnt.SelectedIndex = .RGameCnt
            cboxRGameSort.SelectedIndex = .RGameSort
            cboxRGameStock.SelectedIndex = .RGameStock
            cboxRSoftCnt.SelectedIndex = .RSoftCnt
            cboxRSoftSort.SelectedIndex = .RSoftSort
            cboxRSoftStock.SelectedIndex = .RSoftStock
            ' Setting Checked raises rbtnRRank_CheckedChanged, so RRankModeApply enables the genre
            ' tree or the age/sex group to match.
            rbtnRRankGenre.Checked = .RakuRankGenre
            rbtnRRankAgeSex.Checked = .RakuRankAgeSex
            cboxRRankAge.SelectedIndex = .RakuRankTargetAge
            cboxRRankSex.SelectedIndex = .RakuRankTargetSex
            cboxRTravelRadius.SelectedIndex = .RakuTraRadius
            cboxRTravelMaxCharge.SelectedIndex = .RakuTraMaxCharge
            cboxRTravelMinChg.SelectedIndex = .RakuTraMinCharge
            cboxRTravelRoomNum.SelectedIndex = .RakuTraRoomNum
        End With
    End Sub
#End Region

#Region " タスクトレイ "
    ''' <summary>
    ''' Show alone does not restore a minimized window, so the state is reset before Activate brings
    ''' the form to the front.
    ''' </summary>
    Private Sub tsmTtrayShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTtrayShow.Click
        Me.Show()
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub tsmTtrayClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTtrayClose.Click
        Me.Close()
    End Sub
#End Region

#Region " メニュー "
    ''' <summary>
    ''' The dialog is modal, so the developer ID is read back from Settings only after it closes.
    ''' </summary>
    Private Sub tsmItemAPI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmItemAPI.Click
        APIsetting.ShowDialog()
        RakutenDevID = Settings.Instance.RakuDevID
    End Sub

    ''' <summary>
    ''' SearchDefault may have changed the stored indexes. Reapplying them can throw on an
    ''' out-of-range index, which is caught here instead of ending the handler.
    ''' </summary>
    Private Sub tsmItemSrchDef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmItemSrchDef.Click
        SearchDefault.ShowDialog()
        Try
            ApplySearchDefaults()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "設定復元エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    ''' <summary>
    ''' The menu item and the status strip item both open the home page in the browser tab.
    ''' </summary>
    Private Sub tsmGoSoftHomeURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmGoSoftHomeURL.Click, tssGoSoftHomeURL.Click
        ShowInBrowserTab(SOFT_HOME_URL)
    End Sub

    ''' <summary>
    ''' ホームページの version.txt に書かれた最新版の番号と、このソフトの版を比べる
    ''' </summary>
    Private Sub tsmChkNewVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmChkNewVer.Click
        Try
            Dim latest As Version
            ' The Using block disposes the WebClient even when the download or the parse fails.
            Using wc As New Net.WebClient()
                latest = New Version(wc.DownloadString(SOFT_HOME_URL & "version.txt").Trim())
            End Using
            If latest > My.Application.Info.Version Then
                MessageBox.Show("新しいバージョン " & latest.ToString & " が公開されています。" & vbCrLf & _
                                "(現在のバージョン : " & My.Application.Info.Version.ToString & ")", _
                                "最新版のチェック", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("お使いのバージョン " & My.Application.Info.Version.ToString & " は最新です。", _
                                "最新版のチェック", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("最新版の確認に失敗しました。" & vbCrLf & ex.Message, "最新版のチェック", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Trace("[CheckNewVersion exError] : " & ex.Message)
        End Try
    End Sub
#End Region

#Region " ウェブブラウザ "
    ''' <summary>
    ''' The typed address joins the drop-down history once. Items.Contains compares whole strings
    ''' exactly, so "a" and "A" are kept as separate entries.
    ''' </summary>
    Private Sub tssBrwsGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssBrwsGo.Click
        Dim url As String = tssBrwsCbox.Text
        If Not tssBrwsCbox.Items.Contains(url) Then tssBrwsCbox.Items.Add(url)
        ShowInBrowserTab(url)
    End Sub

    ''' <summary>
    ''' The Back and Forward buttons are enabled only through the CanGoBackChanged and
    ''' CanGoForwardChanged handlers below.
    ''' </summary>
    Private Sub tssBrwsBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssBrwsBack.Click
        wbMain.GoBack()
    End Sub

    Private Sub tssBrwsForwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssBrwsForwd.Click
        wbMain.GoForward()
    End Sub

    Private Sub tssBrwsStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssBrwsStop.Click
        wbMain.Stop()
    End Sub

    Private Sub tssBrwsRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssBrwsRefresh.Click
        wbMain.Refresh()
    End Sub

    Private Sub tssGoToRakuten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssGoToRakuten.Click
        ShowInBrowserTab("http://www.rakuten.co.jp/")
    End Sub

    Private Sub tssGoToAmazon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssGoToAmazon.Click
        ShowInBrowserTab("http://www.amazon.co.jp/")
    End Sub

    Private Sub wbMain_CanGoBackChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wbMain.CanGoBackChanged
        tssBrwsBack.Enabled = wbMain.CanGoBack
    End Sub

    Private Sub wbMain_CanGoForwardChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wbMain.CanGoForwardChanged
        tssBrwsForwd.Enabled = wbMain.CanGoForward
    End Sub

    ''' <summary>
    ''' Stop stays enabled from here until DocumentCompleted disables it.
    ''' </summary>
    Private Sub wbMain_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles wbMain.Navigating
        tssBrwsStop.Enabled = True
        tslBrowserStatus.Text = "読み込み中･･･"
    End Sub

    ''' <summary>
    ''' DocumentCompleted can fire once per frame. The address bar therefore takes wbMain.Url, the
    ''' top page, rather than the frame's e.Url.
    ''' </summary>
    Private Sub wbMain_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbMain.DocumentCompleted
        tssBrwsStop.Enabled = False
        tssBrwsRefresh.Enabled = True
        tssBrwsCbox.Text = wbMain.Url.ToString
        tslBrowserStatus.Text = "完了"
    End Sub

    ''' <summary>
    ''' Empty status text is ignored, so "完了" or "読み込み中･･･" stays visible rather than being blanked.
    ''' </summary>
    Private Sub wbMain_StatusTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wbMain.StatusTextChanged
        If wbMain.StatusText <> "" Then tslBrowserStatus.Text = wbMain.StatusText
    End Sub

    ''' <summary>
    ''' 開いているページのURL(ブラウザが持たなければアドレス欄)
    ''' </summary>
    Private Function CurrentBrowserUrl() As String
        ' wbMain.Url is Nothing before the first navigation. In that case the address bar text
        ' stands in for it.
        Return If(wbMain.Url Is Nothing, tssBrwsCbox.Text, wbMain.Url.ToString)
    End Function
#End Region

#Region " お気に入り "
    ''' <summary>
    ''' BkmkFile の「タイトル[TAB]URL」の行をお気に入りのドロップダウンに読み込む
    ''' </summary>
    Private Sub LoadBookmarks()
        ' The list is cleared first so that a reload does not duplicate entries.
        tssBrwsBkmk.DropDownItems.Clear()
        If Not File.Exists(BkmkFile) Then Exit Sub
        For Each line As String In File.ReadAllLines(BkmkFile)
            ' Lines with fewer than two tab-separated fields are skipped. Fields after the second
            ' are ignored.
            Dim cols() As String = Split(line, vbTab)
            If cols.Length < 2 Then Continue For
            ' Add returns the new item, and its Tag keeps the URL that
            ' tssBrwsBkmk_DropDownItemClicked navigates to.
            tssBrwsBkmk.DropDownItems.Add(cols(0)).Tag = cols(1)
        Next
    End Sub

    ''' <summary>
    ''' 開いているページ(タイトルがなければURL)をお気に入りに追加する
    ''' </summary>
    Private Sub tssBrwsAddUrl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssBrwsAddUrl.Click
        Try
            Dim url As String = CurrentBrowserUrl()
            If url = "" Then Exit Sub
            ' A page with no title is listed under its URL.
            Dim title As String = If(wbMain.DocumentTitle = "", url, wbMain.DocumentTitle)
            tssBrwsBkmk.DropDownItems.Add(title).Tag = url
            ' The line is appended in the same "title TAB URL" form that LoadBookmarks reads back.
            File.AppendAllText(BkmkFile, title & vbTab & url & vbCrLf)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "お気に入り追加エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tssBrwsBkmk_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tssBrwsBkmk.DropDownItemClicked
        ' Tag holds the URL stored by LoadBookmarks or tssBrwsAddUrl_Click.
        ShowInBrowserTab(e.ClickedItem.Tag)
    End Sub

    Private Sub tssBrwsDelBkmk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tssBrwsDelBkmk.Click, tsmItemBookmarkList.Click
        BookmarkList.ShowDialog()
    End Sub
#End Region

#Region " 会員情報(自動入力) "
    Private Sub tsmItemAccountManage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmItemAccountManage.Click, tssBrwsIDPassManage.Click
        AddAccountInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' 表示中のサイトの会員情報テーブル(楽天/Amazon)。どちらでもなければ空文字
    ''' </summary>
    Private Function CurrentAccountTable() As String
        ' The check is a plain substring match, and Rakuten is tested first. A travel page also
        ' contains "rakuten.co.jp", so it maps to the Rakuten table.
        Dim url As String = CurrentBrowserUrl()
        If url.Contains("rakuten.co.jp") Then Return TABLENAME_RAKUTEN_ACCOUNT
        If url.Contains("amazon.co.jp") Then Return TABLENAME_AMAZON_ACCOUNT
        Return ""
    End Function

    ''' <summary>
    ''' The ID list is rebuilt on each opening so that it follows the site currently shown. For
    ''' other sites it stays empty.
    ''' </summary>
    Private Sub tssBrwsIDPassFill_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssBrwsIDPassFill.DropDownOpening
        tssBrwsIDPassFill.DropDownItems.Clear()
        Dim table As String = CurrentAccountTable()
        If table <> "" Then DataBaseFunctionHelper.ShowUserListFromTableData(table, tssBrwsIDPassFill)
    End Sub

    ''' <summary>
    ''' 選んだIDのパスワードでページのログインフォームに入力する。
    ''' 合うフォームが複数あるサイトでは SelectFunc でどれに入力するか選ぶ
    ''' </summary>
    Private Sub tssBrwsIDPassFill_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tssBrwsIDPassFill.DropDownItemClicked
        ' The table is worked out again at click time. SearchUserInfo fills pass by reference, and
        ' nothing is filled when the ID is not found.
        Dim table As String = CurrentAccountTable()
        Dim loginID As String = e.ClickedItem.Text
        Dim pass As String = ""
        If table = "" OrElse DataBaseFunctionHelper.SearchUserInfo(table, loginID, pass) = False Then Exit Sub

        ' Amazon pages offer two forms. Nothing is filled unless SelectFunc.selectFlg is True
        ' after the dialog closes.
        If table = TABLENAME_AMAZON_ACCOUNT Then
            SelectFunc.lbl1.Text = "入力するフォームを選んでください。"
            SelectFunc.rbtn1.Text = "サインイン"
            SelectFunc.rbtn2.Text = "カートのサインイン"
            SelectFunc.rbtn1.Visible = True
            SelectFunc.rbtn2.Visible = True
            SelectFunc.ShowDialog()
            If Not SelectFunc.selectFlg Then Exit Sub
            If SelectFunc.rbtn1.Checked Then HtmlFormItemFillHelper.AmazonLoginFormFill(wbMain, loginID, pass)
            If SelectFunc.rbtn2.Checked Then HtmlFormItemFillHelper.AmazonCartLoginFormFill(wbMain, loginID, pass)
        ElseIf CurrentBrowserUrl().Contains("travel.rakuten.co.jp") Then
            HtmlFormItemFillHelper.RTravelLoginFormFill(wbMain, loginID, pass)
        Else
            SelectFunc.lbl1.Text = "入力するフォームを選んでください。"
            SelectFunc.rbtn1.Text = "ログイン"
            SelectFunc.rbtn2.Text = "ログイン(LoginForm)"
            SelectFunc.rbtn3.Text = "購入手続き"
            SelectFunc.rbtn1.Visible = True
            SelectFunc.rbtn2.Visible = True
            SelectFunc.rbtn3.Visible = True
            SelectFunc.ShowDialog()
            If Not SelectFunc.selectFlg Then Exit Sub
            ' Each radio button is tested on its own, so every checked option triggers its fill.
            If SelectFunc.rbtn1.Checked Then HtmlFormItemFillHelper.RakutenLoginFormFill(wbMain, loginID, pass)
            If SelectFunc.rbtn2.Checked Then HtmlFormItemFillHelper.RakutenLoginFormFill2(wbMain, loginID, pass)
            If SelectFunc.rbtn3.Checked Then HtmlFormItemFillHelper.RakutenBuyFormFill(wbMain, loginID, pass)
        End If
    End Sub
#End Region

End Class
