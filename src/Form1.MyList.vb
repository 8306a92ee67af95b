Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " 商品一覧の表 "
    ''' <summary>
    ''' 表ごとの詳細表示先ブラウザ、画像・タイトル・URLの列(各表のクリック時と同じ)と、
    ''' マイリストに追加するボタン(ランキングとマイリストの表にはない)
    ''' </summary>
    Private Function ItemListTarget(ByVal dgv As DataGridView) As (wb As WebBrowser, imgCol As Integer, titleCol As Integer, urlCol As Integer, addBtn As Button)
        ' The grid is matched by its control Name. Any grid not listed falls through to the travel
        ' my-list settings on the last line, so renaming a grid silently changes its columns.
        Select Case dgv.Name
            Case "dgvAffiliList" : Return (wbRakuten, 1, 2, 11, btnAddMyListRaku)
            Case "dgvRRank" : Return (wbRRanking, 1, 2, 11, Nothing)
            Case "dgvAmazonList" : Return (wbAmazon, 1, 2, 16, btnAddMyListAma)
            Case "dgvRBooks" : Return (wbRBooks, 1, 2, 21, btnAddMyListRBooks)
            ' Travel grids keep their title in column 3 and their URL in column 26. The other
            ' grids use column 2 for the title.
            Case "dgvRTravel" : Return (wbRakuTravel, 1, 3, 26, btnAddMyListRTravel)
            Case "dgvMyListRakuten" : Return (wbMyList, 1, 2, 11, Nothing)
            Case "dgvMyListAmazon" : Return (wbMyList, 1, 2, 16, Nothing)
            Case "dgvMyListRBooks" : Return (wbMyList, 1, 2, 21, Nothing)
        End Select
        Return (wbMyList, 1, 3, 26, Nothing) ' dgvMyListRTravel
    End Function

    ''' <summary>表の現在行の詳細を、その表の詳細表示先に表示する</summary>
    Private Sub ShowListItemDetail(ByVal dgv As DataGridView, ByVal contextFlg As Boolean)
        Dim t = ItemListTarget(dgv)
        ' contextFlg is True only when the detail is opened from the context menu; a grid click
        ' passes False.
        ShowItemDetailHTMLHelper.showItemDetail(dgv, t.wb, t.imgCol, t.titleCol, t.urlCol, contextFlg)
    End Sub
#End Region

#Region " マイリスト 詳細・ボタン "
    ''' <summary>画像・タイトルのクリックで、その表の詳細を表示する(検索結果とマイリストの全表)</summary>
    Friend Sub dgvItemList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvAffiliList.Click, dgvRRank.Click, dgvAmazonList.Click, dgvRBooks.Click, dgvRTravel.Click, _
            dgvMyListRakuten.Click, dgvMyListAmazon.Click, dgvMyListRBooks.Click, dgvMyListRTravel.Click
        ' sender is converted to DataGridView implicitly, so this handler must only be attached to
        ' grids.
        ShowListItemDetail(sender, False)
    End Sub

    ''' <summary>楽天・Amazon はカート、トラベルは予約ページを開く</summary>
    Private Sub btnMyList1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyList1.Click
        ' MyListItemURL is read at click time. An empty value leaves the browser tab unchanged.
        ShowInBrowserTab(MyListItemURL)
    End Sub

    ''' <summary>Amazon は大きい画像、トラベルは施設情報(楽天はボタンが無効)</summary>
    Private Sub btnMyList2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyList2.Click
        ' Any other MyListCurrentType, including "Rakuten", does nothing.
        Select Case MyListCurrentType
            Case "Amazon"
                ' PreviewBrowser は1インスタンスで1回しか表示できないので毎回作る
                Dim preview As New PreviewBrowser
                preview.ShowImageURL(MyListAmazonBigImgURL)
                preview.Show()
            Case "RTravel"
                ShowInBrowserTab(MyListRTravelHotelURL)
        End Select
    End Sub

    ''' <summary>トラベルの地図(ほかの種別ではボタンが無効)</summary>
    Private Sub btnMyList3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyList3.Click
        ' A new preview is created on each click, as with the image buttons.
        Dim preview As New PreviewBrowser
        preview.ShowMapData(MyListRTravelHotelNameForMap, MyListRTravelLatitude, MyListRTravelLongitude)
        preview.Show()
    End Sub
#End Region

#Region " 商品一覧のコンテキストメニュー "
    ''' <summary>開いた表</summary>
    Private ReadOnly Property ctmItemGrid() As DataGridView
        Get
            ' SourceControl is the control the menu was opened on. Attaching ctmItemList to
            ' anything other than a grid makes this cast fail.
            Return ctmItemList.SourceControl
        End Get
    End Property

    ''' <summary>
    ''' マウスの下の行を現在行にし、チェックボックス列のない表(ランキング)ではチェック操作を、
    ''' 追加ボタンのない表ではマイリストへの追加を無効にする
    ''' </summary>
    Private Sub ctmItemList_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctmItemList.Opening
        Dim dgv As DataGridView = ctmItemGrid
        ' Cursor.Position is in screen coordinates and is converted to the grid's client space
        ' before the hit test.
        Dim pt As Point = dgv.PointToClient(Cursor.Position)
        Dim hit As DataGridView.HitTestInfo = dgv.HitTest(pt.X, pt.Y)
        ' Clicks on headers or empty space give an index of -1 and leave the current cell
        ' unchanged.
        If hit.RowIndex >= 0 AndAlso hit.ColumnIndex >= 0 Then dgv.CurrentCell = dgv(hit.ColumnIndex, hit.RowIndex)
        ' 行のない表では、どの項目も働く行がない
        If dgv.CurrentRow Is Nothing Then e.Cancel = True : Exit Sub
        ' Only a checkbox column 0 allows the check commands. The ranking grid has none, so they
        ' are disabled there.
        Dim hasChk As Boolean = TypeOf dgv.Columns(0) Is DataGridViewCheckBoxColumn
        For Each item As ToolStripMenuItem In New ToolStripMenuItem() {ctmItemChk, ctmItemChkAll, ctmItemUnChkAll, ctmItemChkedDel}
            item.Enabled = hasChk
        Next
        ' The add item is enabled only where ItemListTarget names a button. This guarantees addBtn
        ' is not Nothing when ctmItemAddMyList_Click runs.
        ctmItemAddMyList.Enabled = ItemListTarget(dgv).addBtn IsNot Nothing
    End Sub

    Private Sub ctmItemDetailShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmItemDetailShow.Click
        ShowListItemDetail(ctmItemGrid, True)
    End Sub

    Private Sub ctmItemChk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmItemChk.Click
        Dim cell As DataGridViewCell = ctmItemGrid.CurrentRow.Cells(0)
        ' An empty cell counts as unchecked, so the first toggle sets it to True.
        cell.Value = Not CBool(If(cell.Value, False))
    End Sub

    Private Sub ctmItemChkAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmItemChkAll.Click, ctmItemUnChkAll.Click
        For Each row As DataGridViewRow In ctmItemGrid.Rows
            ' The same handler serves both items. The sender decides whether every row is checked
            ' or unchecked.
            row.Cells(0).Value = (sender Is ctmItemChkAll)
        Next
    End Sub

    ''' <summary>表のタブの追加ボタンと同じ</summary>
    Private Sub ctmItemAddMyList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmItemAddMyList.Click
        ' The click runs through the tab's own add button, so both paths copy rows the same way.
        ItemListTarget(ctmItemGrid).addBtn.PerformClick()
    End Sub

    Private Sub ctmItemDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmItemDel.Click
        ctmItemGrid.Rows.Remove(ctmItemGrid.CurrentRow)
    End Sub

    Private Sub ctmItemChkedDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmItemChkedDel.Click
        ' ToList takes a snapshot of the checked rows first. Removing rows while enumerating the
        ' live Rows collection would invalidate the enumerator.
        For Each row As DataGridViewRow In ctmItemGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) CBool(If(r.Cells(0).Value, False))).ToList()
            ctmItemGrid.Rows.Remove(row)
        Next
    End Sub

    Private Sub ctmItemCopyToClpcd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmItemCopyToClpcd.Click
        ' SetText は空文字列を受け付けない
        Clipboard.SetDataObject(Convert.ToString(ctmItemGrid.CurrentCell.Value))
    End Sub
#End Region

#Region " CSV出力 "
    ''' <summary>開いているタブの表(マイリストでは開いているページの表)をCSVに書く</summary>
    Private Sub tsmItemCSVExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmItemCSVExp.Click
        Dim dgv As DataGridView = Nothing
        ' The selected tab's Name chooses the grid. Tabs with no grid leave dgv as Nothing.
        Select Case tabConMain.SelectedTab.Name
            Case "tabGetRakuten" : dgv = dgvAffiliList
            Case "tabGetAmazon" : dgv = dgvAmazonList
            Case "tabRakubooks" : dgv = dgvRBooks
            Case "tabGetRakuRank" : dgv = dgvRRank
            Case "tabRakuTravel" : dgv = dgvRTravel
            ' The array is indexed by the my-list sub-tab index, so its order must match the order
            ' of tabConMyList's pages.
            Case "tabBookmark" : dgv = {dgvMyListRakuten, dgvMyListAmazon, dgvMyListRBooks, dgvMyListRTravel}(tabConMyList.SelectedIndex)
        End Select
        ' ウェブブラウザタブには表がない
        If dgv Is Nothing OrElse dgv.RowCount = 0 Then
            MessageBox.Show("出力する一覧がありません。", "CSV出力", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Using sfd As New SaveFileDialog With {.Filter = "CSVファイル(*.csv)|*.csv"}
            ' The file is written only if the dialog is confirmed. Cancel writes nothing.
            If sfd.ShowDialog(Me) = DialogResult.OK Then WriteGridCsv(dgv, sfd.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' 画像とチェックボックス以外の列の見出しを1行目に、続けて1行ずつ UTF-8 で書く。
    ''' カンマ・引用符・改行を含む値は引用符で囲む。
    ''' </summary>
    Friend Sub WriteGridCsv(ByVal dgv As DataGridView, ByVal path As String)
        ' Image and checkbox columns are dropped. The same filtered list gives both the header row
        ' and each data row, so their columns line up.
        Dim cols = dgv.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) Not TypeOf c Is DataGridViewImageColumn AndAlso Not TypeOf c Is DataGridViewCheckBoxColumn).ToList()
        Dim lines As New List(Of String) From {String.Join(",", cols.Select(Function(c) CsvField(c.HeaderText)))}
        For Each row As DataGridViewRow In dgv.Rows
            lines.Add(String.Join(",", cols.Select(Function(c) CsvField(Convert.ToString(row.Cells(c.Index).Value)))))
        Next
        ' Encoding.UTF8 writes a byte-order mark at the start of the file.
        File.WriteAllLines(path, lines, System.Text.Encoding.UTF8)
    End Sub

    Private Shared Function CsvField(ByVal s As String) As String
        ' Values without a comma, quote, CR or LF pass unchanged. a"b becomes "a""b", and a,b
        ' becomes "a,b".
        If s.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return s
        Return """" & s.Replace("""", """""") & """"
    End Function
#End Region

End Class
